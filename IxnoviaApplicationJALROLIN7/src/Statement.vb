''' <summary>
''' A payment advice read from a file: header values and its single payments.
''' </summary>
Friend Class Statement

    Friend Sub New(fileName As String)
        Me.FileName = fileName
    End Sub

    Friend ReadOnly Property FileName As String
    Friend Property Number As String = ""
    Friend Property [Date] As Date
    Friend Property TotalAmount As Decimal
    Friend ReadOnly Property Items As New List(Of StatementItem)

End Class

''' <summary>
''' One payment of a statement.
''' </summary>
Friend Class StatementItem

    Friend Sub New(statement As Statement)
        Me.Statement = statement
    End Sub

    Friend ReadOnly Property Statement As Statement
    Friend Property Amount As Decimal
    Friend Property OpenItemNumber As String = ""
    Friend Property [Date] As Date
    Friend Property Type As StatementItemAmountTypes
    Friend Property Description As String = ""

End Class
