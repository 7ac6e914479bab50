Public Class CoreSharedTests

    ' The rule that makes user text safe to splice into SQL text: apostrophes doubled, brackets
    ' dropped, optionally separators dropped, then cut to the maximum length.
    <Fact>
    Public Sub Database_CorrectSQLString_EscapesAndTruncates()
        Assert.Equal("O''Neil x", Core.Shared.Database.CorrectSQLString("O'Neil [x]"))
        Assert.Equal("O''Ne", Core.Shared.Database.CorrectSQLString("O'Neil [x]", 5))
        Assert.Equal("AB12''3", Core.Shared.Database.CorrectSQLString("A.B 1-2,_'3", 0, True))
        Assert.Equal("", Core.Shared.Database.CorrectSQLString(Nothing))
    End Sub

End Class
