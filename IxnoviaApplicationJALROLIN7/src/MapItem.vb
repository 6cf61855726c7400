''' <summary>
''' Pairs one statement item with a list of OP items; the difference amount starts at zero and the
''' exceeded flag at False.
''' </summary>
Friend Class MapItem
    Friend Sub New(statementItem As StatementItem, opItems As List(Of OPItem))
        Me.StatementItem = statementItem
        Me.OPItems = opItems
    End Sub

    Friend Property StatementItem As StatementItem
    Friend Property OPItems As List(Of OPItem)
    Friend Property DifferenceAmount As Decimal = 0
    Friend Property MaxDiffAmountExceeded As Boolean = False
End Class
