' Loads the list of report template designs from an XML file in the template directory and finds
' an entry by code. Load appends the deserialized entries to this list, and GetTemplateItem then
' scans them.
Imports System.Collections.Generic
Imports System.Xml.Serialization
Imports System.IO
Imports System.Xml

Namespace TemplateDesign
<Serializable()> _
Public Class TemplateItem
    Private Sub New()

    End Sub

    Public Property Cd As Integer
    Public Property Name As String = String.Empty
    Public Property PrintImage As String = String.Empty
    Public Property Thumbnail As String = String.Empty
    Public Property RptNmNaiyo As String = String.Empty
End Class

<Serializable()> _
Public Class TemplateList
    Inherits List(Of TemplateItem)

    ''' <summary>
    ''' Built once when the type is first used, from the directory constant and a fixed file name.
    ''' </summary>
    Private Shared ReadOnly XMLPATH As String = Path.Combine(Constant.TemplateDesign.DIR, "TemplateDesign.xml")

    '-----------------------------------
    ' 機能：テンプレートリストロード
    '-----------------------------------
    Public Sub Load()
        Dim xmlSerializer As New XmlSerializer(GetType(TemplateList))
        Using fs As New FileStream(XMLPATH, FileMode.Open, FileAccess.Read)
            ' AddRange appends without clearing, so a second Load duplicates every entry; a
            ' missing file makes the FileStream constructor throw.
            MyBase.AddRange(CType(xmlSerializer.Deserialize(fs), TemplateList))
        End Using
    End Sub

    '------------------------------------
    ' 機能：テンプレートアイテム取得
    '------------------------------------
    Public Function GetTemplateItem(iCd As Integer) As TemplateItem
        ' Returns the first entry with the code, so after a duplicate load the earlier copy wins;
        ' no match returns Nothing.
        For Each item As TemplateItem In Me
            If item.Cd = iCd Then
                Return item
            End If
        Next

        Return Nothing
    End Function
End Class
End Namespace
