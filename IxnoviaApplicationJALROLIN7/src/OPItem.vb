''' <summary>
''' Record of one OP item for a debtor account: the constructor stores account, document number,
''' document date and balance in private fields. Each field is exposed only through a read-only
''' property, and nothing in the class changes these values after construction.
''' </summary>
Friend Class OPItem

    Friend Sub New(debtorAccount As Integer, docNumber As String, docDate As Date, balance As Decimal)
        _DebtorAccount = debtorAccount
        _DocNumber = docNumber
        _DocDate = docDate
        _Balance = balance
    End Sub

#Region "Properties"
    Private _DebtorAccount As Integer = 0
    Friend ReadOnly Property DebtorAccount As Integer
        Get
            Return _DebtorAccount
        End Get
    End Property

    Private _DocNumber As String = ""
    Friend ReadOnly Property DocNumber As String
        Get
            Return _DocNumber
        End Get
    End Property

    Private _DocDate As Date
    Friend ReadOnly Property DocDate As Date
        Get
            Return _DocDate
        End Get
    End Property

    Private _Balance As Decimal
    Friend ReadOnly Property Balance As Decimal
        Get
            Return _Balance
        End Get
    End Property

#End Region
End Class
