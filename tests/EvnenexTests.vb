Imports System.IO
Imports BriviVan

''' <summary>
''' Jobs 17 and 18: BriviVan's SQL connector and open-item extractor against the replacement SQL
''' server and its sample data (client 4711, fiscal years 2025 and 2026).
''' </summary>
Public Class EvnenexTests

    <Fact>
    Public Sub KnownClientHasItsFiscalYearsAndTheQueriesAreLogged()
        ' The constructor looks the client up at once; an unknown number throws there, as the next
        ' test shows.
        Using connector As New EvnenexSQLConnector(AkteServer.Connection(), AkteServer.MandateNo)
            Dim years = connector.GetFiscalYears()

            ' The sample client has two fiscal years with IDs 11 and 12; year 12 starts on 1
            ' January 2026 and is the year the open-item queries below use.
            Assert.Equal({11, 12}, years.Select(Function(y) y.WJ_ID).ToArray)
            Assert.Equal(#1/1/2026#, years(1).DateFrom)
            Assert.Equal(69999, years(1).DebtorsTo)
            Assert.Contains("EvnenexSQLConnector.GetPSID", connector.GetLog())
            Assert.Contains("GetWJInfo", connector.GetLog())
            connector.ClearLog()
            ' ClearLog empties the log completely, down to the empty string.
            Assert.Equal("", connector.GetLog())
        End Using
    End Sub

    <Fact>
    Public Sub UnknownOrBinnedClientIsNotFound()
        Assert.Throws(Of EvnenexSQLConnector.MandateNoNotFoundException)(Function() New EvnenexSQLConnector(AkteServer.Connection(), 9999))
        ' Client 4712 exists, but its file lies in the recycle bin.
        Assert.Throws(Of EvnenexSQLConnector.MandateNoNotFoundException)(Function() New EvnenexSQLConnector(AkteServer.Connection(), 4712))
    End Sub

    <Fact>
    Public Sub OpenItemsWithRunningBalances()
        Using connector As New EvnenexSQLConnector(AkteServer.Connection(), AkteServer.MandateNo)
            ' GetOPs(12) returns open items only; in the six-argument form 0 and 0 place no limit
            ' on the account range, True adds balanced items, and the last two strings name an
            ' import and an export file.
            Dim open = connector.OPExtractor.GetOPs(12)
            Dim all = connector.OPExtractor.GetOPs(12, 0, 0, True, "", "")
            Dim one = connector.OPExtractor.GetOPs(12, 10002, 10002, False, "", "")

            Assert.Equal({"4711", "4712", "4713"}, open.Select(Function(o) o.VoucherNo1).OrderBy(Function(v) v).ToArray)
            Dim invoice = open.Single(Function(o) o.VoucherNo1 = "4711")
            Assert.Equal(10001, invoice.OIAccount)
            Assert.Equal(8400, invoice.ContraAccount)
            Assert.Equal(100D, invoice.Amount)
            Assert.Equal(#2/10/2026#, invoice.VoucherDate)
            ' Under voucher 4700 an invoice of 80 and a payment of -80 are ordered by date; the
            ' running balance goes 80 then 0, and the payment's contra account is 1200.
            Dim balanced = all.Where(Function(o) o.VoucherNo2 = "4700").OrderBy(Function(o) o.VoucherDate).ToList
            Assert.Equal({80D, -80D}, balanced.Select(Function(o) o.Amount).ToArray)
            Assert.Equal({80D, 0D}, balanced.Select(Function(o) o.BalanceAmount).ToArray)
            Assert.Equal(1200, balanced(1).ContraAccount)
            ' The range 10002 to 10002 leaves only the item with voucher 4712.
            Assert.Equal({"4712"}, one.Select(Function(o) o.VoucherNo2).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub AFailedQueryLeavesTheConnectionReadyForTheNextOne()
        ' A separate server instance, because this test renames tables; the value Start returns is
        ' put into the connection string as the port.
        Using server As New AkteSqlServer.TdsServer("Akte", "buchhaltung", "geheim", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sample-akte.xml"))
            Dim connectionString As String = "Data Source=127.0.0.1," & server.Start(0) & ";Database=Akte;User ID=buchhaltung;Password=geheim"
            ' Each statement opens its own admin connection, so schema changes bypass the
            ' connector's connection.
            Dim execute = Sub(sql As String)
                              Using admin As New SqlClient.SqlConnection(connectionString), command As New SqlClient.SqlCommand(sql, admin)
                                  admin.Open()
                                  command.ExecuteNonQuery()
                              End Using
                          End Sub
            Using connector As New EvnenexSQLConnector(New SqlClient.SqlConnection(connectionString), AkteServer.MandateNo)
                ' With the period table renamed GetFiscalYears fails, yet the next GetOPs on the
                ' same connector still returns its 3 items; the second half reverses the roles
                ' with the booking table.
                execute("ALTER TABLE dbo.Zeitraum RENAME TO Zeitraum_weg")
                Assert.Throws(Of EvnenexSQLConnector.UnexpectedConnectorException)(Function() connector.GetFiscalYears())
                Assert.Equal(3, connector.OPExtractor.GetOPs(12).Count)

                execute("ALTER TABLE dbo.Zeitraum_weg RENAME TO Zeitraum")
                execute("ALTER TABLE dbo.Buchungssatz RENAME TO Buchungssatz_weg")
                Assert.Throws(Of EvnenexOPExtractor.UnexpectedOpExtractorException)(Function() connector.OPExtractor.GetOPs(12))
                Assert.Equal(2, connector.GetFiscalYears().Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub RawResultIsExportedAndImportedAgain()
        ' A unique temporary file per run; the Finally block removes it even when an assertion
        ' fails.
        Dim fileName As String = Path.Combine(Path.GetTempPath(), "op_" & Guid.NewGuid.ToString("N") & ".xml")
        Try
            Using connector As New EvnenexSQLConnector(AkteServer.Connection(), AkteServer.MandateNo)
                Dim exported = connector.OPExtractor.GetOPs(12, 0, 0, True, "", fileName)
                ' Reading the exported file back needs no fiscal year; both sides are sorted
                ' before comparing so item order does not matter.
                Dim imported = connector.OPExtractor.GetOPs(0, 0, 0, False, fileName, "")

                Assert.Equal(exported.Select(Function(o) o.VoucherNo2 & "/" & o.Amount & "/" & o.BalanceAmount).OrderBy(Function(v) v),
                             imported.Select(Function(o) o.VoucherNo2 & "/" & o.Amount & "/" & o.BalanceAmount).OrderBy(Function(v) v))
                Assert.Equal(5, imported.Count)
                Assert.Contains("Import aus XML-Datei", connector.GetLog())
            End Using
        Finally
            File.Delete(fileName)
        End Try
    End Sub

End Class
