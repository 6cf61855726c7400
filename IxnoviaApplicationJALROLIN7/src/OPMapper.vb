' Matches the statement's open-item amounts to open items by document number and sign, and returns
' the map items with a matched percentage and the latest document date among the matches. A single
' candidate also gets its difference and a tolerance flag. Option Compare Text makes the =
' comparison of document numbers case-insensitive; StartsWith and EndsWith ignore it.
Option Compare Text

Friend Class OPMapper

    Friend Sub New()

    End Sub
    Friend Function Map(statement As Statement, opItems As List(Of OPItem), compareDirection As VoucherNoCompareDirection, maxDiffAmount As Decimal) As MappResult

        Dim mapItems As New List(Of MapItem)
        Dim mappedRate As Decimal = 0
        Dim maxPaymentDate As Date

        For Each StatementItem In statement.Items
            ' Only OpenItemAmount items with a non-empty number become map items; all others are
            ' skipped and do not count toward the rate.
            If StatementItem.Type = StatementItemAmountTypes.OpenItemAmount Then
                If StatementItem.OpenItemNumber.Length > 0 Then
                    Dim filteredITems As List(Of OPItem) = Nothing
                    Select Case compareDirection
                        Case VoucherNoCompareDirection.Complete
                            ' The signs must agree, so a zero balance only matches a zero amount
                            ' and a negative balance never matches a positive amount.
                            filteredITems = (From o In opItems Where o.DocNumber = StatementItem.OpenItemNumber AndAlso Math.Sign(o.Balance) = Math.Sign(StatementItem.Amount)).ToList
                        Case VoucherNoCompareDirection.FromLeft
                            ' The statement number must begin with the document number, so
                            ' "12345-A" matches document "12345"; FromRight checks the end
                            ' instead.
                            filteredITems = (From o In opItems Where StatementItem.OpenItemNumber.StartsWith(o.DocNumber) AndAlso Math.Sign(o.Balance) = Math.Sign(StatementItem.Amount)).ToList
                        Case VoucherNoCompareDirection.FromRight
                            filteredITems = (From o In opItems Where StatementItem.OpenItemNumber.EndsWith(o.DocNumber) AndAlso Math.Sign(o.Balance) = Math.Sign(StatementItem.Amount)).ToList
                    End Select

                    ' compareDirection must be one of the three cases above, since otherwise
                    ' filteredITems stays Nothing.
                    Select Case filteredITems.Count
                        Case 0 'Zu Posten kein OP gefunden
                            mapItems.Add(New MapItem(StatementItem, Nothing))
                        Case 1
                            'OP zu Posten gefunden
                            Dim onlyoPItem As OPItem = filteredITems(0)
                            Dim foundMapItem As New MapItem(StatementItem, filteredITems)

                            Dim stateAmt As Decimal = StatementItem.Amount 'statement amount
                            Dim oPBal As Decimal = filteredITems(0).Balance 'OP balance
                            Dim actualdiffAmt As Decimal = 0

                            ' For a statement amount of 100 and a tolerance of 5, the bounds are
                            ' 95 and 105; for -100 they are -105 and -95. A zero amount makes both
                            ' bounds 0.
                            Dim minAmt As Decimal = Decimal.Multiply(Decimal.Subtract(Math.Abs(stateAmt), Math.Abs(maxDiffAmount)), Math.Sign(stateAmt))
                            Dim maxAmt As Decimal = Decimal.Multiply(Decimal.Add(Math.Abs(stateAmt), Math.Abs(maxDiffAmount)), Math.Sign(stateAmt))

                            actualdiffAmt = Math.Abs(Decimal.Subtract(stateAmt, oPBal))
                            foundMapItem.DifferenceAmount = actualdiffAmt
                            ' Min and Max order the bounds because for a negative amount minAmt is
                            ' the larger one. Amount 100, tolerance 5, balance 97 gives difference
                            ' 3 and no flag; balance 94 gives 6 and the flag.
                            If oPBal < Math.Min(minAmt, maxAmt) OrElse oPBal > Math.Max(minAmt, maxAmt) Then
                                foundMapItem.MaxDiffAmountExceeded = True
                            End If

                            mapItems.Add(foundMapItem)
                        Case Is > 1
                            ' Several candidates get no difference or tolerance check, yet count
                            ' as matched, and all their dates enter the maximum.
                            mapItems.Add(New MapItem(StatementItem, filteredITems))
                    End Select
                End If
            End If
        Next


        'Rate und max payment date berechnen 
        If mapItems IsNot Nothing AndAlso mapItems.Any Then

            Dim postwithOPs As List(Of OPItem) =
                (From m In mapItems Where m.OPItems IsNot Nothing AndAlso m.OPItems.Any From o In m.OPItems Select o).ToList

            ' This counts matched statement items, so a statement item with several candidates
            ' counts once. For 3 of 4, the rate is 0.75, which becomes 75.
            mappedRate = Math.Round(CDec(mapItems.Where(Function(m) m.OPItems IsNot Nothing AndAlso m.OPItems.Any).Count / mapItems.Count), 2, MidpointRounding.AwayFromZero) * 100

            'max payment date
            If postwithOPs.Count > 0 Then
                ' With no candidates at all, maxPaymentDate keeps the default Date value; an empty
                ' mapItems also leaves mappedRate at 0.
                maxPaymentDate = (From t In postwithOPs Select t.DocDate).Max
            End If
        End If

        Return New MappResult(mapItems, mappedRate, maxPaymentDate)
    End Function

End Class
