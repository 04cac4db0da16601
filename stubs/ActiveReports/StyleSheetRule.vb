' Stand-in written for ShakenHagakiMaker: the style sheet rule of the ActiveReports engine. The
' stand-in prints text only, so the rules are kept but not applied.
Option Strict On

Namespace DDCssLib

    Public Class StyleSheetRule
        Private ReadOnly _cssText As String
        Private ReadOnly _name As String
        Private ReadOnly _parentName As String

        Public Sub New(ByVal cssText As String, ByVal name As String)
            Me.New(cssText, name, Nothing)
        End Sub

        Public Sub New(ByVal cssText As String, ByVal name As String, ByVal parentName As String)
            _cssText = cssText
            _name = name
            _parentName = parentName
        End Sub
    End Class

End Namespace
