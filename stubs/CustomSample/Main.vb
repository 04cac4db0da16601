' Stand-in written for ShakenHagakiMaker: a sample custom library. The custom button loads this
' assembly from the start folder, creates "<assembly name>.Main" with no arguments and calls
' CustomStart with none, converting its result to String.
Option Strict On

Public Class Main

    Public Function CustomStart() As String
        Dim text As String = "カスタムライブラリ (CustomSample) を実行しました。"
        MessageBox.Show(text, "CustomSample", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return text
    End Function

End Class
