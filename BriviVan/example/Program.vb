Imports BriviVan

''' <summary>
''' Example: writes two bookings and two customers of mandate 42 as MTA files into the folder given
''' on the command line.
''' </summary>
Module Program

    Sub Main(args As String())
        ' Exactly one argument, the export folder, is accepted; with none or several, only the
        ' usage line is printed and the process ends with exit code 1 before any file is written.
        If args.Length <> 1 Then
            Console.WriteLine("Aufruf: BriviVanExample.exe <Exportordner>")
            Environment.Exit(1)
        End If
        ' CreateDirectory also creates missing parent folders and does nothing if the folder
        ' already exists, so the writer always finds a folder to write into.
        IO.Directory.CreateDirectory(args(0))

        Dim bookings As New dtsEvnenex.tabBookingsDataTable
        ' Both bookings carry 10001, the number of the first customer added below.
        bookings.AddtabBookingsRow(119D, "S", 1200, 0, 0, 10001, 0, Today, "AV-1", "4711", 0, 0, "Zahlung Rechnung 4711", "")
        bookings.AddtabBookingsRow(2.5D, "S", 10001, 0, 3, 8736, 0, Today, "AV-1", "4711", 0, 0, "Skonto Rechnung 4711", "")

        Dim customers As New dtsEvnenex.tabPersonalMasterDataDataTable
        customers.AddtabPersonalMasterDataRow("D", 10001, "Muster", "Muster GmbH", "Köln", "50667", "Domstr. 1", "DE", "")
        customers.AddtabPersonalMasterDataRow("D", 10002, "Beispiel", "Beispiel KG", "Bonn", "53111", "Markt 2", "DE", "")

        ' The Using block disposes the writer even when WriteMTAFiles throws.
        Using writer As New MTAWriter(42, Nothing)
            ' Only the current month and year are passed, so each run writes the data for today's
            ' period.
            Dim result = writer.WriteMTAFiles(args(0), False, Today.Month, Today.Year, bookings, customers, False)
            Console.WriteLine("Buchungen:   " & result.BookingsWritten & " in " & result.BookingsMTAFileName)
            Console.WriteLine("Kunden:      " & result.DebtorsWritten & " in " & result.DebtorsMTAFileName)
            Console.WriteLine("Lieferanten: " & result.CreditorsWritten)
        End Using
    End Sub

End Module
