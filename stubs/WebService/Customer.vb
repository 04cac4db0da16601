' Stand-in written for ShakenHagakiMaker: the customer object of the sign-in web service. It makes
' no network call and checks no licence, points or expiry: any non-empty address and password sign in.
Option Strict On

Namespace ShakenHagakiMaker.WebService

    Public Class Customer

        ''' <summary>The service address from the settings. Kept only; nothing is sent to it.</summary>
        Public Property Url As String

        ''' <summary>The address of the last successful Login, Nothing before one.</summary>
        Public ReadOnly Property MailAddress As String

        ''' <summary>True, and MailAddress kept, when both are non-empty; False otherwise.</summary>
        Public Function Login(mailAddress As String, password As String) As Boolean
            If String.IsNullOrEmpty(mailAddress) OrElse String.IsNullOrEmpty(password) Then Return False
            _MailAddress = mailAddress
            Return True
        End Function

    End Class

End Namespace
