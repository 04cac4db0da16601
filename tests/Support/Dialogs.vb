Imports System.Windows.Forms

''' <summary>
''' Answers the message boxes that a call opens, as a user would, and gives back their texts.
''' </summary>
Friend Class Dialogs
    Public Shared Function Answer(action As Action, Optional result As DialogResult = DialogResult.OK) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                        Dim field = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                        If field IsNot Nothing AndAlso f.Visible Then
                            texts.Add(CStr(field.GetValue(f)))
                            f.DialogResult = result
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function
End Class
