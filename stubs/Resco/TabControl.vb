' Stand-in written for ShakenHagakiMaker: the tab control of FrmNaviSetting, built on the Windows
' Forms TabControl/TabPage, with only the members the program's designer and code use.
Option Strict On

Imports System.ComponentModel

Namespace Resco.Controls.CommonControls

    Public Enum Alignment
        Top
    End Enum

    Public Enum TouchSensitivity
        [Default]
    End Enum

    Public Enum ToolbarItemSizeType
        Custom
    End Enum

    ''' <summary>
    ''' A Windows Forms TabControl. SelectedIndex set inside BeginInit/EndInit (or before the pages
    ''' exist) is applied once the page is there; a SelectedTab that is not one of its pages (a
    ''' page hidden with Visible = False) is ignored.
    ''' </summary>
    Public Class TabControl
        Inherits System.Windows.Forms.TabControl
        Implements ISupportInitialize

        Private ReadOnly _pages As TabPageCollection
        Private _pendingIndex As Integer = -1

        Public Sub New()
            _pages = New TabPageCollection(Me)
        End Sub

        Public Property EnableTouchScrolling As Boolean
        Public Property SelectBeforeScrolling As Boolean
        Public Property ToolbarSize As Size
        Public Property TouchSensitivity As TouchSensitivity

        Public Property ItemsAlignment As Alignment
            Get
                Return Global.Resco.Controls.CommonControls.Alignment.Top
            End Get
            Set(value As Alignment)
                MyBase.Alignment = TabAlignment.Top
            End Set
        End Property

        Public Shadows ReadOnly Property TabPages As TabPageCollection
            Get
                Return _pages
            End Get
        End Property

        Public Shadows Property SelectedTab As TabPage
            Get
                Return TryCast(MyBase.SelectedTab, TabPage)
            End Get
            Set(value As TabPage)
                If value IsNot Nothing AndAlso MyBase.TabPages.Contains(value) Then
                    MyBase.SelectedTab = value
                End If
            End Set
        End Property

        Public Shadows Property SelectedIndex As Integer
            Get
                Return MyBase.SelectedIndex
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < MyBase.TabPages.Count Then
                    _pendingIndex = -1
                    MyBase.SelectedIndex = value
                Else
                    _pendingIndex = value
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _pendingIndex >= 0 AndAlso _pendingIndex < MyBase.TabPages.Count Then
                MyBase.SelectedIndex = _pendingIndex
            End If
            _pendingIndex = -1
        End Sub

        ''' <summary>The pages; a page whose Visible was set False before it is added gets no tab.</summary>
        Public Shadows Class TabPageCollection
            Inherits System.Windows.Forms.TabControl.TabPageCollection

            Private ReadOnly _owner As TabControl

            Public Sub New(owner As TabControl)
                MyBase.New(owner)
                _owner = owner
            End Sub

            Public Overloads Sub Add(page As TabPage)
                If page.TabHidden Then
                    page.HiddenFrom = _owner
                    page.HiddenIndex = Me.Count
                Else
                    MyBase.Add(page)
                    If _owner._pendingIndex = Me.Count - 1 Then _owner.SelectedIndex = _owner._pendingIndex
                End If
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' A Windows Forms TabPage with the Resco TabItem. Visible = False takes the page out of its
    ''' TabControl (a Windows Forms TabPage keeps its tab when hidden); Visible = True puts it back.
    ''' </summary>
    Public Class TabPage
        Inherits System.Windows.Forms.TabPage

        Friend TabHidden As Boolean
        Friend HiddenFrom As TabControl
        Friend HiddenIndex As Integer

        Public Sub New()
            TabItem = New TabItem(Me)
        End Sub

        Public ReadOnly Property TabItem As TabItem

        Public Shadows Property Visible As Boolean
            Get
                Return MyBase.Visible
            End Get
            Set(value As Boolean)
                If value = Not TabHidden Then Return
                TabHidden = Not value
                If Not value Then
                    Dim owner = TryCast(Me.Parent, TabControl)
                    If owner IsNot Nothing Then
                        HiddenFrom = owner
                        HiddenIndex = owner.TabPages.IndexOf(Me)
                        owner.TabPages.Remove(Me)
                    End If
                    MyBase.Visible = False
                ElseIf HiddenFrom IsNot Nothing Then
                    Dim owner = HiddenFrom
                    HiddenFrom = Nothing
                    owner.TabPages.Insert(Math.Min(HiddenIndex, owner.TabPages.Count), Me)
                    If owner.SelectedTab Is Me Then MyBase.Visible = True
                Else
                    MyBase.Visible = True
                End If
            End Set
        End Property
    End Class

    ''' <summary>The tab of a page: Text is the tab's caption, Visible shows or hides the page's tab.</summary>
    Public Class TabItem
        Private ReadOnly _page As TabPage

        Friend Sub New(page As TabPage)
            _page = page
        End Sub

        Public Property AutoTransparent As Boolean
        Public Property CustomSize As Size
        Public Property Enabled As Boolean = True
        Public Property FocusedFont As Font
        Public Property Font As Font
        Public Property ImageDefault As Image
        Public Property ImagePressed As Image
        Public Property ItemSizeType As ToolbarItemSizeType
        Public Property Name As String

        Public Property StretchImage As Boolean

        Public Property Text As String
            Get
                Return _page.Text
            End Get
            Set(value As String)
                _page.Text = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return Not _page.TabHidden
            End Get
            Set(value As Boolean)
                _page.Visible = value
            End Set
        End Property
    End Class

End Namespace
