' The dice library's rules that the Formula tab and the About roll rest on.
Public Class FormulaParserTests
    <Theory>
    <InlineData("5-5/D", 10)>
    <InlineData("4-4-1", 3)>
    <InlineData("1d1+1d1-1", 1)>
    Public Sub FormulaParserReadsRangesAndModifiersInOrder(ByVal sFormula As String, ByVal expected As Integer)
        Assert.Equal(expected, New TalriRex.RollGenerator().FormulaParser(sFormula))
    End Sub

    <Fact>
    Public Sub SimpleByteGeneratorCanGive255()
        Dim oRollGenerator As New TalriRex.RollGenerator
        Dim deadline As Date = Date.Now.AddSeconds(20)
        While oRollGenerator.SimpleByteGenerator() <> 255 AndAlso Date.Now < deadline
        End While
        Assert.True(Date.Now < deadline)
    End Sub
End Class
