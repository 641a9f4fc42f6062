Imports DortaDor

Public Class DortaDorTests

    ' D4: the yes/no dialogue returns the user's answer.
    <Fact>
    Public Sub Dialogue_ReturnsTrueOnOkAndFalseOnCancel()
        Dim res As New ClRAdStocks
        Dim answer As Boolean
        Ui.Answer(Sub(f) Ui.Click(f, "cmdVA"), Sub() answer = res.Dialogue(1, 1))
        Assert.True(answer)
        Ui.Answer(Sub(f) Ui.Click(f, "CmdAN"), Sub() answer = res.Dialogue(1, 1))
        Assert.False(answer)
    End Sub

End Class
