''' <summary>
''' Holds the values of one accounting record; the constructor sets amount, booking key and texts to
''' zero or empty, leaving account numbers and date at their defaults.
''' </summary>
Friend Class AccountingRecord
    Friend Sub New()
        Amount = 0
        VoucherNo1 = ""
        VoucherNo2 = ""
        BookingKeyContraAccount = 0
        BookingText = ""
    End Sub

    Friend Property Amount As Decimal
    Friend Property VoucherNo1 As String
    Friend Property VoucherNo2 As String
    Friend Property AccountNo As Integer
    Friend Property BookingKeyContraAccount As Integer
    Friend Property ContraAccountNo As Integer
    Friend Property [Date] As Date
    Friend Property BookingText As String
End Class
