Imports System.IO
Imports System.Text
Imports BriviVan

''' <summary>
''' Job 16: BriviVan's MTAWriter through its public calls.
''' </summary>
Public Class MTAWriterTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for each test, so every test gets its own folder, which Dispose
    ''' deletes together with its contents.
    ''' </summary>
    Private ReadOnly _Folder As String = Path.Combine(Path.GetTempPath(), "mta_" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_Folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_Folder, True)
    End Sub

    Private Shared Function Bookings() As dtsEvnenex.tabBookingsDataTable
        Return New dtsEvnenex.tabBookingsDataTable
    End Function

    Private Shared Function MasterData() As dtsEvnenex.tabPersonalMasterDataDataTable
        Dim table As New dtsEvnenex.tabPersonalMasterDataDataTable
        ' One debtor ("D", 10001) and one creditor ("K", 70001); the debtor's long name exceeds
        ' the short-name length checked below.
        table.AddtabPersonalMasterDataRow("D", 10001, "Kunde Kurz", "Kundin Beispiel GmbH und Co. KG", "Köln", "50667", "Domstr. 1", "DE", "")
        table.AddtabPersonalMasterDataRow("K", 70001, "Lieferant", "Lieferant AG", "Bonn", "53111", "Markt 2", "DE", "")
        Return table
    End Function

    Private Shared Function Lines(fileName As String) As List(Of String)
        Return File.ReadAllLines(fileName, Encoding.GetEncoding(1252)).Select(Function(l) l.Trim).ToList
    End Function

    <Fact>
    Public Sub WritesDebitAndCreditBookingsWithKeyEncodingSubAccountCostCentreAndImage()
        Dim image As String = Path.Combine(_Folder, "beleg1.pdf")
        File.WriteAllText(image, "pdf")
        Dim encodings As New dtsEvnenex.tabBookingKeyEncodingDataTable
        ' Source key 9 is mapped to 3: the debit booking carries 9 and is written as
        ' plStschlNr_Haben=3.
        encodings.AddtabBookingKeyEncodingRow(9, 3)
        Dim table = Bookings()
        ' Traced into the output: 119 gives pcBetrag and pcEuroBetrag 119,00, "S" gives
        ' pbHaben=False, 1200 and 8400 are the debit and credit accounts, 5 becomes
        ' psGesFiBuEndNrSoll=05, 500 and 1 become psKostNr and plKostKreisNr, and the image is
        ' linked by file name and copied into Belege.
        table.AddtabBookingsRow(119D, "S", 1200, 5, 9, 8400, 0, #3/15/2024#, "R100", "4711", 1, 500, "Rechnung 4711", image)
        ' A link of blanks is no link.
        table.AddtabBookingsRow(50.5D, "H", 10001, 0, 0, 1200, 7, #3/16/2024#, "Z1", "", 0, 0, "Zahlung", "  ")

        ' The number 42 names the file Buchung_42.MTA; month 3 of 2024 gives
        ' pdtBuchZeitRaum=31.03.2024, the last day of that month.
        Dim result = New MTAWriter(42, encodings).WriteMTAFiles(_Folder, True, 3, 2024, table, Nothing, False)

        Assert.Equal(2, result.BookingsWritten)
        ' Backslashes are normalised because the returned name may use them whatever the platform
        ' separator is.
        Assert.Equal(Path.Combine(_Folder, "Buchung_42.MTA"), result.BookingsMTAFileName.Replace("\", Path.DirectorySeparatorChar))
        Dim text = Lines(result.BookingsMTAFileName)
        Assert.Contains("pdtBuchZeitRaum=31.03.2024", text)
        Dim first = text.IndexOf("[Buchungssatz]")
        Dim second = text.IndexOf("[Buchungssatz]", first + 1)
        ' The lines between the two [Buchungssatz] markers form the debit record and the rest the
        ' credit record; Skip(2) passes over the marker and the line after it.
        Dim debit = text.Skip(first).Take(second - first).ToList
        Dim credit = text.Skip(second).ToList
        Assert.Equal({"pbHaben=False", "pbyErfassung=1", "pbyTyp=1", "pcBetrag=119,00", "pcEuroBetrag=119,00", "pdtDatum_Beleg=15.03.2024",
                      "plSkNr_Haben=8400", "plSkNr_Soll=1200", "plStschlNr_Haben=3", "psGesFiBuEndNrSoll=05", "plUkArtSoll=1",
                      "psBeleg1=R100", "plBeleg2=4711", "pstext=Rechnung 4711"}, debit.Skip(2).Take(14).ToArray)
        Assert.Contains("psKostNr=500", debit)
        Assert.Contains("plKostKreisNr=1", debit)
        Assert.Contains("plBuchNrKost=2", debit)
        Assert.Contains("psDokPfadName=beleg1.pdf", debit)
        Assert.True(File.Exists(Path.Combine(_Folder, "Belege", "beleg1.pdf")))
        Assert.Equal({"pbHaben=True"}, credit.Skip(2).Take(1).ToArray)
        Assert.Contains("plSkNr_Haben=10001", credit)
        Assert.Contains("plSkNr_Soll=1200", credit)
        Assert.Contains("psGesFiBuEndNrSoll=07", credit)
        ' The credit row has key 0, cost 0 and a blank link, so it gets no key line, no cost block
        ' and no image block.
        Assert.DoesNotContain(credit, Function(l) l.StartsWith("plStschlNr"))
        Assert.DoesNotContain("[Kostenrechnung]", credit)
        Assert.DoesNotContain("[Belege]", credit)
        Assert.Equal("END_OF_FILE", text.Last)
    End Sub

    <Fact>
    Public Sub WritesCustomerAndSupplierFilesAndTheMasterAccountBlock()
        Dim table = Bookings()
        table.AddtabBookingsRow(10D, "S", 1200, 0, 0, 10001, 0, #1/5/2024#, "", "", 0, 0, "", "")

        ' Worked through: with the year starting in month 4, January's month is (1 - 4 + 12) mod
        ' 12 + 1 = 10, and the year runs from 2023 to 2024.
        Dim result = New MTAWriter(7, 4, Nothing).WriteMTAFiles(_Folder, False, 1, 2024, table, MasterData(), False)

        Assert.Equal(1, result.DebtorsWritten)
        Assert.Equal(1, result.CreditorsWritten)
        Assert.Contains("plKundeNr=10001", Lines(result.DebtorsMTAFileName))
        Assert.Contains("Lieferant AG", Lines(result.CreditorsMTAFileName))
        Dim text = Lines(result.BookingsMTAFileName)
        ' A fiscal year from April: January is its tenth month, so the year began in April 2023.
        Assert.Contains("pbyMonat=10", text)
        Dim block = text.Skip(text.IndexOf("[Stammkonten]")).ToList
        ' The short name "Kundin Beispiel GmbH" is the long name cut to 20 characters, not the
        ' row's own short name; the collective accounts 10000 and 70000 follow each account's
        ' range.
        Assert.Equal({"[Stammkonten]", "psWjBeginn=2023", "psWjEnde=2024", "[Stammkonto]", "plNr=10001", "plRk_Nr=10000",
                      "psBezeichnung=Kundin Beispiel GmbH und Co. KG", "psKurzbezeichnung=Kundin Beispiel GmbH"}, block.Take(8).ToArray)
        Assert.Contains("plRk_Nr=70000", block)
    End Sub

    <Fact>
    Public Sub AccountDescriptionsOnlyWritesNoMasterDataFiles()
        Dim table = Bookings()
        table.AddtabBookingsRow(10D, "S", 1200, 0, 0, 10001, 0, #1/5/2024#, "", "", 0, 0, "", "")

        ' The last argument True suppresses the debtor and creditor files and leaves their names
        ' empty, but the master-account block is still written into the bookings file.
        Dim result = New MTAWriter(7, Nothing).WriteMTAFiles(_Folder, False, 1, 2024, table, MasterData(), True)

        Assert.Equal("", result.DebtorsMTAFileName)
        Assert.Equal("", result.CreditorsMTAFileName)
        Assert.Equal({"Buchung_7.MTA"}, Directory.GetFiles(_Folder).Select(Function(f) Path.GetFileName(f)).ToArray)
        Assert.Contains("[Stammkonten]", Lines(result.BookingsMTAFileName))
    End Sub

    <Fact>
    Public Sub InvalidBookingIsRejectedWithItsIdAndNoFileIsWritten()
        Dim table = Bookings()
        table.AddtabBookingsRow(10D, "S", 1200, 0, 0, 10001, 0, #1/5/2024#, "", "", 0, 0, "", "")
        ' Debit and credit account are both 1200 here; the exception names this row's ID, and
        ' since the check runs before writing, the folder stays empty.
        Dim bad = table.AddtabBookingsRow(10D, "S", 1200, 0, 0, 1200, 0, #1/5/2024#, "", "", 0, 0, "", "")

        Dim ex = Assert.Throws(Of ApplicationException)(Function() New MTAWriter(7, Nothing).WriteMTAFiles(_Folder, False, 1, 2024, table, Nothing, False))

        Assert.StartsWith("Fehler in Buchung ID " & bad.ID.ToString & ":", ex.Message)
        Assert.Empty(Directory.GetFiles(_Folder))
    End Sub

    <Fact>
    Public Sub EncodingWithInvalidSourceKeyIsRejected()
        Dim encodings As New dtsEvnenex.tabBookingKeyEncodingDataTable
        encodings.AddtabBookingKeyEncodingRow(100, 3)

        ' The source key is checked as soon as the writer is constructed; 9 passed in the first
        ' test, 100 is rejected.
        Dim ex = Assert.Throws(Of ApplicationException)(Function() New MTAWriter(7, encodings))

        Assert.StartsWith("Unzulässiger Quellbuchungsschlüssel", ex.Message)
    End Sub

End Class
