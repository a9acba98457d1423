''' <summary>
''' Checks that WhereClause adds a condition from an operator string or from a WhereCondition, which
''' gets " = " when no operator is given, replaces conditions by index, counts them, and throws past
''' the end.
''' </summary>
Public Class WhereClauseTests

    <Fact>
    Public Sub KeepsConditionsInOrderByIndex()
        Dim clause As New MSAccessDB.WhereClause()
        clause.Add(" < ")
        clause.Add(New MSAccessDB.WhereCondition(New MSAccessDB.Field("a"), New MSAccessDB.Field("b")))
        Assert.Equal(" < ", clause(0).Operator)
        Assert.Equal(" = ", clause(1).Operator)
        clause(0) = New MSAccessDB.WhereCondition(Nothing, Nothing, " > ")
        Assert.Equal(" > ", clause(0).Operator)
        Assert.Equal(2, clause.Count)
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() clause(2))
    End Sub
End Class
