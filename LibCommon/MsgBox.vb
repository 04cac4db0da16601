Imports System.Windows.Forms

''' <summary>
''' The program's message boxes, titled with the product name. A message may hold {0} and the
''' like, filled from args; without args it is shown as it is.
''' </summary>
Public Class MsgBox
    Public Shared Sub ShowErr(msg As String)
        MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Public Shared Sub ShowExclamation(msg As String, ParamArray args As Object())
        MessageBox.Show(Format(msg, args), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Public Shared Sub ShowInfomation(msg As String, ParamArray args As Object())
        MessageBox.Show(Format(msg, args), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Friend Shared Function Format(msg As String, args As Object()) As String
        Return If(args.Length = 0, msg, String.Format(msg, args))
    End Function

    Public Shared Function ShowQuestion(msg As String) As DialogResult
        Return MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
    End Function
End Class
