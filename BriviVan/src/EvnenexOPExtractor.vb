''' <summary>
''' Builds the open-item list for one WJ_ID of the parent's PS_ID, either by running a SQL query
''' over Offener_Posten, Buchung and Buchungssatz on the parent's shared connection, or by reading a
''' previously exported XML file. The raw rows land in an untyped table and are mapped into typed
''' tabEvnenexOpenItems rows, with each amount signed from the view of the item's own account. A
''' second pass then gives each row a running BalanceAmount per account and VoucherNo2. The parent
''' connector supplies the connection, the PS_ID filter and the log that each step appends to;
''' GetOPs opens the connection itself, so it must be closed on entry.
''' </summary>
Public Class EvnenexOPExtractor
    Implements IDisposable

    Private _EvnenexSQLConnector As EvnenexSQLConnector = Nothing
    Private _Log As String = ""
    Private _DisposedValue As Boolean = False ' Recherche des appels redondants

    ''' <summary>
    ''' Friend, so code outside this assembly gets an extractor through the connector's OPExtractor
    ''' property instead of creating one.
    ''' </summary>
    Friend Sub New(ByVal Parent As EvnenexSQLConnector)
        _EvnenexSQLConnector = Parent
    End Sub

    Friend ReadOnly Property Parent As EvnenexSQLConnector
        Get
            Return _EvnenexSQLConnector
        End Get
    End Property

    ''' <summary>
    ''' Shortcut for the full overload: no account range, only unbalanced items (OP_Ausgleich_Nr =
    ''' 0), and a direct database query without export.
    ''' </summary>
    Public Function GetOPs(ByVal WJ_ID As Integer) As dtsEvnenex.tabEvnenexOpenItemsDataTable
        Return GetOPs(WJ_ID, 0, 0, False, "", "")
    End Function
    ''' <summary>
    ''' Returns Nothing when the query or import yields no rows, otherwise a table whose rows are
    ''' all Unchanged. An empty file name switches that option off, and the import and export names
    ''' exclude each other.
    ''' </summary>
    Public Function GetOPs(ByVal WJ_ID As Integer,
    ByVal PersonalAccountFrom As Integer, ByVal PersonalAccountTo As Integer,
    ByVal WithBalancedItems As Boolean,
    ByVal ImportFileName As String, ByVal ExportFileName As String) As dtsEvnenex.tabEvnenexOpenItemsDataTable

        Dim SQLOpenItems As dtsEvnenex.tabEvnenexOpenItemsDataTable = Nothing
        Dim SQLStatement As String = ""
        Dim SelectOPsCommand As New SqlClient.SqlCommand
        Dim OPsDataAdapter As New SqlClient.SqlDataAdapter
        ' Untyped, so it takes the query's columns and those of an imported XML file alike; the
        ' loop below maps them by name into the typed table.
        Dim SQLOpenItemsTable As New DataTable("OPTEMP")

        _EvnenexSQLConnector.AddLog("----------------------" & vbNewLine & "EvnenexOPExtractor.GetOPs" & vbNewLine & SQLStatement)

        ' Giving both names is rejected before any query or file access happens.
        If ImportFileName.Length > 0 And
            ExportFileName.Length > 0 Then
            Throw New ArgumentException("Im- und Exportpfad dürfen nicht gleichzeitig angegeben werden.")
        End If

        ' The SQL text is built only for the database path; an import skips it and never touches
        ' the connection.
        If ImportFileName.Length = 0 Then
            SQLStatement = "Select DISTINCT dbo.Offener_Posten.OP_Beleg2, " &
                " dbo.Buchungssatz.Bus_Beleg1, dbo.Offener_Posten.OP_Datum_Beleg, dbo.Offener_Posten.OP_Faelligkeit, " &
                "dbo.Buchungssatz.Bus_EuroBetrag, dbo.Offener_Posten.WJ_Id," &
                "dbo.Offener_Posten.OP_SkNr, dbo.Buchungssatz.Bus_Text, " &
                "dbo.Buchungssatz.Bus_Id, dbo.Buchungssatz.dzSkSoll, " &
                "dbo.Buchungssatz.dzSkHaben, dbo.Offener_Posten.OP_Art, " &
                "dbo.Buchung.Bu_Haben, dbo.Offener_Posten.OP_Ausgleich_Monat, dbo.Offener_Posten.OP_Ausgleichsjahr, " &
                "dbo.Offener_Posten.OP_Ausgleich_Nr " &
                "FROM dbo.Buchung INNER JOIN " &
                "dbo.Offener_Posten ON dbo.Buchung.Bu_Id = dbo.Offener_Posten.Bu_Id LEFT OUTER JOIN " &
                "dbo.Buchungssatz ON dbo.Buchung.Bus_Id = dbo.Buchungssatz.Bus_Id " &
                "WHERE (dbo.Offener_Posten.flManId = " & _EvnenexSQLConnector.PS_ID.ToString & ") AND " &
                "(dbo.Offener_Posten.WJ_Id = " & WJ_ID.ToString & ")"
            ' The range filter is added when either bound is nonzero and includes both bounds, so
            ' From 10000 and To 10999 keeps OP_SkNr 10000 through 10999.
            If PersonalAccountFrom <> 0 Or
                PersonalAccountTo <> 0 Then
                SQLStatement &=
                " AND (dbo.Offener_Posten.OP_SkNr >=" & PersonalAccountFrom.ToString & " AND " &
                " dbo.Offener_Posten.OP_SkNr <=" & PersonalAccountTo.ToString & ")"
            End If
            ' Without balanced items, only rows whose OP_Ausgleich_Nr is 0 are kept; with them,
            ' this filter is left out.
            If Not (WithBalancedItems) Then
                SQLStatement &= " AND (dbo.Offener_Posten.OP_Ausgleich_Nr = 0)"
            End If
            SQLStatement &= " ORDER BY dbo.Offener_Posten.OP_Beleg2, dbo.Offener_Posten.OP_Datum_Beleg"

            _EvnenexSQLConnector.AddLog("----------------------" & vbNewLine & "EvnenexOPExtractor.GetOPs" & vbNewLine & SQLStatement)
        End If

        Try
            If ImportFileName.Length = 0 Then
                With SelectOPsCommand
                    .Connection = _EvnenexSQLConnector.EvnenexSQLConnection
                    .CommandText = SQLStatement
                    .CommandType = CommandType.Text
                End With
                ' The connection is opened just for the Fill and closed right after, because the
                ' connector's other queries open the same connection and Open fails on one that is
                ' already open.
                _EvnenexSQLConnector.EvnenexSQLConnection.Open()
                OPsDataAdapter.SelectCommand = SelectOPsCommand
                OPsDataAdapter.Fill(SQLOpenItemsTable)
                _EvnenexSQLConnector.EvnenexSQLConnection.Close()
                ' Export writes the raw query result together with its schema, so the same file
                ' can later be passed as ImportFileName and go through the identical mapping
                ' below.
                If ExportFileName.Length > 0 Then
                    _EvnenexSQLConnector.AddLog("----------------------" & vbNewLine & "EvnenexOPExtractor.GetOPs -> Export des SQL-Abfrageergebnisses in XML-Datei" & vbNewLine & ExportFileName)
                    If IO.File.Exists(ExportFileName) Then
                        IO.File.Delete(ExportFileName)
                    End If
                    SQLOpenItemsTable.WriteXml(ExportFileName, XmlWriteMode.WriteSchema)
                End If
            Else
                _EvnenexSQLConnector.AddLog("----------------------" & vbNewLine & "EvnenexOPExtractor.GetOPs -> Import aus XML-Datei" & vbNewLine & ImportFileName)
                ' The file's columns must carry the names the mapping loop reads (WJ_ID, OP_SkNr,
                ' dzSkSoll and so on), as a file exported by this method does.
                SQLOpenItemsTable.ReadXml(ImportFileName)
            End If

            If SQLOpenItemsTable IsNot Nothing AndAlso
            SQLOpenItemsTable.Rows IsNot Nothing AndAlso
            SQLOpenItemsTable.Rows.Count > 0 Then
                SQLOpenItems = New dtsEvnenex.tabEvnenexOpenItemsDataTable
                For Each SQLOPRow As DataRow In SQLOpenItemsTable.Rows
                    Dim NewOP As dtsEvnenex.tabEvnenexOpenItemsRow = SQLOpenItems.NewtabEvnenexOpenItemsRow
                    With NewOP
                        .WJ_ID = CType(SQLOPRow("WJ_ID"), Integer)
                        .OIAccount = CType(SQLOPRow("OP_SkNr"), Integer)
                        .ContraAccount = 0
                        ' Each cast throws on DBNull, for instance when the LEFT OUTER JOIN finds
                        ' no Buchungssatz; that ends in the Catch below and is reported as an
                        ' unexpected error.
                        Dim SollKto As Integer = CType(SQLOPRow("dzSkSoll"), Integer)
                        Dim HabenKto As Integer = CType(SQLOPRow("dzSkHaben"), Integer)
                        Dim Bus_EuroBetrag As Decimal = CType(SQLOPRow("Bus_EuroBetrag"), Decimal)
                        Dim BuHaben As Boolean = False
                        If CType(SQLOPRow("Bu_Haben"), Integer) = True Then
                            BuHaben = True
                        End If
                        Dim OPKto As Integer = 0
                        Dim GegenKto As Integer = 0
                        ' The Buchung side picks which account of the Buchungssatz is the item's
                        ' own. When BuHaben is set, that is the credit account and the amount is
                        ' negated; otherwise it is the debit account.
                        If BuHaben Then
                            OPKto = HabenKto
                            GegenKto = SollKto
                            Bus_EuroBetrag *= -1
                        Else
                            OPKto = SollKto
                            GegenKto = HabenKto
                        End If
                        .ContraAccount = GegenKto
                        ' If the chosen account is not the item's OP_SkNr, the booking is seen
                        ' from the other side: the accounts swap and the sign flips back. Example:
                        ' BuHaben set, dzSkSoll 1200, dzSkHaben 10000 and amount 50 give OPKto
                        ' 10000 and -50. With OP_SkNr 10000 that stays as it is. With OP_SkNr 1200
                        ' the row becomes account 1200, contra 10000, amount 50.
                        If OPKto <> .OIAccount Then
                            .OIAccount = GegenKto
                            .ContraAccount = OPKto
                            Bus_EuroBetrag *= -1
                        End If
                        .Amount = Bus_EuroBetrag
                        .VoucherNo2 = SQLOPRow("OP_Beleg2").ToString
                        .VoucherNo1 = SQLOPRow("Bus_Beleg1").ToString
                        .VoucherDate = CType(SQLOPRow("OP_Datum_Beleg"), Date)
                        .DueTo = CType(SQLOPRow("OP_Faelligkeit"), Date)
                        .OI_Type = CType(SQLOPRow("OP_Art"), Integer)
                        .BookingText = SQLOPRow("Bus_Text").ToString
                        .BalanceNr = CType(SQLOPRow("OP_Ausgleich_Nr"), Integer)
                    End With
                    ' Rows whose VoucherNo2 is empty or only spaces are not added at all.
                    ' AcceptChanges leaves each added row Unchanged rather than Added.
                    If NewOP.VoucherNo2.Trim.Length > 0 Then
                        SQLOpenItems.AddtabEvnenexOpenItemsRow(NewOP)
                        NewOP.AcceptChanges()
                    End If
                Next
                ' The query returns the same row objects held in SQLOpenItems, so setting
                ' BalanceAmount below changes the returned table. The sort order defines the
                ' groups for the running sum.
                Dim OrderedOPs As List(Of dtsEvnenex.tabEvnenexOpenItemsRow) =
                    (From CurrentOpRow In SQLOpenItems
                     Order By CurrentOpRow.OIAccount, CurrentOpRow.VoucherNo2, CurrentOpRow.VoucherDate).ToList
                Dim PrevAccount As Integer = 0
                Dim PrevVoucherNo2 As String = ""
                Dim VoucherAmount As Decimal = 0
                ' Running sum per OIAccount and VoucherNo2. Example: account 10000, voucher R1
                ' with amounts 100 and then -40 gets BalanceAmount 100 and then 60, and the next
                ' voucher or account starts again from 0. Since blank VoucherNo2 rows were
                ' dropped, the first row always differs from the empty start value and opens a
                ' group.
                For OpIndex As Integer = 0 To OrderedOPs.Count - 1
                    Dim OpRow As dtsEvnenex.tabEvnenexOpenItemsRow = OrderedOPs(OpIndex)
                    If OpRow.OIAccount <> PrevAccount Or
                    PrevVoucherNo2 <> OpRow.VoucherNo2 Then ' Die sortierung ist sehr wichtig
                        VoucherAmount = 0
                        PrevAccount = OpRow.OIAccount
                        PrevVoucherNo2 = OpRow.VoucherNo2
                    End If
                    VoucherAmount += OpRow.Amount
                    OpRow.BalanceAmount = VoucherAmount
                    OpRow.AcceptChanges()
                Next
            End If

        Catch SQLExc As Exception
            ' A failed query leaves the shared connection open, and the next Open would throw.
            _EvnenexSQLConnector.EvnenexSQLConnection.Close()
            ' Any failure, whether from SQL, XML reading or a cast, is wrapped, so callers only
            ' need to catch UnexpectedOpExtractorException; the original message and stack trace
            ' are kept in the text.
            Throw New UnexpectedOpExtractorException("EvnenexOPExtraktor: " &
                "Fehler beim Ermitteln der offenen Posten." & vbNewLine &
                "Bitte verständigen Sie den Support" & vbNewLine & vbNewLine &
                "Details:" & vbNewLine & SQLExc.Message & vbNewLine & SQLExc.StackTrace)
        End Try
        ' Nothing when no rows were read, which callers must check before use.
        Return SQLOpenItems

    End Function


    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The extractor holds no disposable fields of its own, since the connector closes and
        ' disposes the shared connection. The flag only makes repeated calls harmless.
        If Not _DisposedValue Then
            If disposing Then
            End If
        End If
        _DisposedValue = True
    End Sub

    ' Ce code a été ajouté par Visual Basic pour permettre d'implémenter correctement le modèle Disposable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ne modifiez pas ce code. Placez le code de nettoyage dans Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub


    ''' <summary>
    ''' Wraps each failure inside GetOPs. The constructor is Friend, so only this assembly raises
    ''' it, while any caller can catch it by type.
    ''' </summary>
    Public Class UnexpectedOpExtractorException
        Inherits ApplicationException

        Friend Sub New(Message As String)

            MyBase.New(Message)

        End Sub

    End Class



End Class
