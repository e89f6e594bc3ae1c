Public Class FunctionsTests
    <Fact>
    Public Sub TextHashes_TurnEachNonAsciiCharacterIntoAQuestionMark()
        Assert.Equal(Functions.getSHA1Hash("a?b"), Functions.getSHA1Hash("aéb"))
        Assert.Equal(Functions.SHA256_Encrypt("a?b"), Functions.SHA256_Encrypt("aéb"))
    End Sub
End Class
