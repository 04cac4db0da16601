Imports Xunit

Public Class LibCommonTests
    <Fact>
    Public Sub ByteCountIsShiftJis()
        Assert.Equal(6, LibCommon.Tool.Character.GetBytes("aあいb"))
    End Sub
End Class
