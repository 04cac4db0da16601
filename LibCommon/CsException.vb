Namespace CsException
''' <summary>
''' An error to show to the user as it is: the message, formatted with args.
''' </summary>
Public Class UserException
    Inherits Exception

    Public Sub New(msg As String, ParamArray args As Object())
        MyBase.New(MsgBox.Format(msg, args))
    End Sub
End Class
End Namespace
