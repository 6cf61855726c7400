' Writes booking rows and person master rows from typed data tables into text export files,
' encoded with Windows code page 1252, that are made of nested [Section] … [END] blocks. The
' constructor fixes a mandate number, the month the fiscal year starts and an optional booking-key
' remapping table, and checks all three once. WriteMTAFiles is the only public entry point. It
' validates every input row first. It then writes one bookings file, which also carries an account
' master section when person rows are given, and, unless only account descriptions are requested,
' separate files for Type D and Type K person rows. The private writers share the mandate number
' for file names, the fiscal-year month for period fields and the remapping table for booking
' keys, and each returns its path and row count for the combined result.
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Text

''' <summary>
''' WriteMTAFiles never changes the instance fields, so one writer can run several exports for the
''' same mandate and fiscal-year setting.
''' </summary>
Public Class MTAWriter
    Implements System.IDisposable

    ''' <summary>
    ''' Checked to lie in 1..99999. It is appended to every export file name, so two exports for the
    ''' same mandate into one folder replace each other's files.
    ''' </summary>
    Private _MandateNo As Integer = 0
    ''' <summary>
    ''' Month 1..12 in which the fiscal year starts. It sets the relative period number and the
    ''' fiscal-year begin and end written into the bookings file.
    ''' </summary>
    Private _FiscalYearBeginMonth As Integer = 0
    ''' <summary>
    ''' Optional remapping of source booking keys. When it is Nothing or empty, EncodeBookingKey
    ''' returns every key unchanged.
    ''' </summary>
    Private _BookingKeyEncodings As dtsEvnenex.tabBookingKeyEncodingDataTable = Nothing

    ''' <summary>
    ''' Per-file outcome returned by each private writer: the full path written and the number of
    ''' rows emitted.
    ''' </summary>
    Private Structure InnerMTAWriteResult
        Public MTAFileName As String
        Public WrittenItems As Integer
    End Structure

    ''' <summary>
    ''' Combined outcome of WriteMTAFiles. A file that was not written keeps an empty name and a
    ''' zero count, so callers can test the count to see which files were produced.
    ''' </summary>
    Public Structure MTAWriteResult
        Public BookingsMTAFileName As String
        Public BookingsWritten As Integer
        Public DebtorsMTAFileName As String
        Public DebtorsWritten As Integer
        Public CreditorsMTAFileName As String
        Public CreditorsWritten As Integer
    End Structure

    ''' <summary>
    ''' Uses January as the fiscal-year start, so relative periods equal calendar months and the
    ''' fiscal-year end equals the begin year.
    ''' </summary>
    Public Sub New(ByVal MandateNo As Integer, ByVal BookingKeyEncodings As dtsEvnenex.tabBookingKeyEncodingDataTable)
        Me.New(MandateNo, 1, BookingKeyEncodings)
    End Sub

    ''' <summary>
    ''' Rejects an out-of-range mandate number or start month with ArgumentException before any
    ''' field is stored; the encoding table is checked after storing, and a bad row there throws
    ''' ApplicationException.
    ''' </summary>
    Public Sub New(ByVal MandateNo As Integer, ByVal FiscalYearBeginMonth As Integer, ByVal BookingKeyEncodings As dtsEvnenex.tabBookingKeyEncodingDataTable)
        If MandateNo < 1 Or MandateNo > 99999 Then
            Throw New ArgumentException("Mandaten-Nr. außerhalb des zulässigen Bereiches")
        End If

        If FiscalYearBeginMonth < 1 Or FiscalYearBeginMonth > 12 Then
            Throw New ArgumentException("Monat für den Beginn des Wirtschaftsjahres liegt außerhalb des zulässigen Bereiches.")
        End If

        Me._MandateNo = MandateNo
        Me._FiscalYearBeginMonth = FiscalYearBeginMonth
        Me._BookingKeyEncodings = BookingKeyEncodings

        ' Checked here rather than on each export, so EncodeBookingKey can rely on source keys in
        ' 1..99 and target keys in 0..99.
        Call Validate_BookingKeyEncodings()
    End Sub

    ''' <summary>
    ''' Checks the folder and inputs and validates every row before any file is opened. It then
    ''' writes the bookings file, the Type D file and the Type K file in that order. Bookings and
    ''' person data may each be Nothing or empty, but not both.
    ''' </summary>
    Public Function WriteMTAFiles(ByVal ExportPath As String, ByVal ExportImageFiles As Boolean, ByVal BookingMonth As Integer, ByVal BookingYear As Integer, ByVal Bookings As dtsEvnenex.tabBookingsDataTable, ByVal PersonalMasterData As dtsEvnenex.tabPersonalMasterDataDataTable, ByVal AccountDescriptionsOnly As Boolean) As MTAWriteResult
        Dim Result As New MTAWriteResult
        Result.BookingsMTAFileName = ""
        Result.BookingsWritten = 0
        Result.DebtorsMTAFileName = ""
        Result.DebtorsWritten = 0
        Result.CreditorsMTAFileName = ""
        Result.CreditorsWritten = 0

        ' The export folder must already exist; the only folder created by this class is the image
        ' subfolder.
        If Not Directory.Exists(ExportPath) Then
            Throw New ArgumentException("Der angegebene Exportpfad existiert nicht.")
        End If

        Dim ExportPossible As Boolean = False
        If Bookings IsNot Nothing AndAlso Bookings.Count > 0 Then
            ExportPossible = True
        End If
        If PersonalMasterData IsNot Nothing AndAlso PersonalMasterData.Count > 0 Then
            ExportPossible = True
        End If

        If Not ExportPossible Then
            Throw New ApplicationException("Es wurden keine zu exportierenden Buchungen oder Personenstammdaten übergeben.")
        End If

        ' Validation runs to completion before writing, so an invalid row raises
        ' ApplicationException with its ID before any export file of this call is created or
        ' overwritten.
        Call Validate_Bookings(Bookings)
        ' With AccountDescriptionsOnly the person rows are not validated. They are still written
        ' into the account section of the bookings file when there are bookings.
        If Not AccountDescriptionsOnly Then
            Call Me.ValidatePersonalMasterData(PersonalMasterData)
        End If

        ' When AccountDescriptionsOnly is set and there are no bookings, no file is written and
        ' the result keeps its empty values.
        If Bookings IsNot Nothing AndAlso Bookings.Count > 0 Then
            Dim WriteResult As InnerMTAWriteResult = WriteMTABookingsFile(ExportPath, ExportImageFiles, Bookings, BookingYear, BookingMonth, PersonalMasterData)
            Result.BookingsMTAFileName = WriteResult.MTAFileName
            Result.BookingsWritten = WriteResult.WrittenItems
        End If

        If Not AccountDescriptionsOnly Then
            If PersonalMasterData IsNot Nothing AndAlso PersonalMasterData.Count > 0 Then
                ' The row filter splits the rows by Type, and CurrentRows skips deleted rows.
                ' Validation has limited Type to D or K on this path, so each person row ends up
                ' in exactly one of the two files.
                Using Debtors As New DataView(PersonalMasterData, "Type='D'", "", DataViewRowState.CurrentRows)
                    If Debtors.Count > 0 Then
                        Dim WriteResult As InnerMTAWriteResult = WriteMTACustomerMasterDataFile(ExportPath, Debtors)
                        Result.DebtorsMTAFileName = WriteResult.MTAFileName
                        Result.DebtorsWritten = WriteResult.WrittenItems
                    End If
                End Using
            End If

            If PersonalMasterData IsNot Nothing AndAlso PersonalMasterData.Count > 0 Then
                ' Same path as the Type D rows, with Type K. Each file is written only when its
                ' view has at least one row; otherwise its result fields stay empty.
                Using Creditors As New DataView(PersonalMasterData, "Type='K'", "", DataViewRowState.CurrentRows)
                    If Creditors.Count > 0 Then
                        Dim WriteResult As InnerMTAWriteResult = WriteMTADelivererMasterDataFile(ExportPath, Creditors)
                        Result.CreditorsMTAFileName = WriteResult.MTAFileName
                        Result.CreditorsWritten = WriteResult.WrittenItems
                    End If
                End Using
            End If
        End If

        Return Result
    End Function

    ''' <summary>
    ''' Writes Buchung_&lt;mandate&gt;.MTA: a header, a period block with one Buchungssatz per
    ''' booking, and, when person rows exist, an account master section. Returns the path and the
    ''' number of bookings written.
    ''' </summary>
    Private Function WriteMTABookingsFile(ByVal ExportPath As String, ByVal ExportImageFiles As Boolean, ByVal Bookings As dtsEvnenex.tabBookingsDataTable, ByVal BookingYear As Integer, ByVal BookingMonth As Integer, ByVal PersonalMasterData As dtsEvnenex.tabPersonalMasterDataDataTable) As InnerMTAWriteResult
        Dim MTAImageFolderName As String = ""
        If ExportImageFiles Then
            ' The image subfolder is created only when images are exported and at least one
            ' booking has a non-empty DocumentLink. Otherwise the folder name stays empty, and no
            ' booking then has a link to copy.
            Using ImageFiles As New DataView(Bookings, "DocumentLink<>''", "", DataViewRowState.CurrentRows)
                If ImageFiles.Count > 0 Then
                    MTAImageFolderName = ExportPath + "\Belege"
                    If Not Directory.Exists(MTAImageFolderName) Then
                        Directory.CreateDirectory(MTAImageFolderName)
                    End If
                End If
            End Using
        End If

        Dim wrt As StreamWriter = Nothing
        ' All three writers encode with Windows code page 1252, so characters outside that code
        ' page cannot appear as such in the files.
        Dim enc As Encoding = System.Text.Encoding.GetEncoding(1252)
        Dim MTABookingFilePath As String = ExportPath + "\Buchung_" + Me._MandateNo.ToString + ".MTA"
        Dim BookingCounter As Integer = 0

        Try
            ' Append is False, so an existing file of the same name is replaced on each run.
            wrt = New StreamWriter(MTABookingFilePath, False, enc)
            wrt.WriteLine("ExportedSystem=""ixnovia""")
            wrt.WriteLine("LangVer=""3.00""")
            wrt.WriteLine("WorkstationID=""1""")
            wrt.WriteLine("CodePage=""ANSI""")
            ' DateAndTime.Now is turned into text with the current culture, so the timestamp
            ' layout follows the machine's regional settings.
            wrt.WriteLine("Created=""" & DateAndTime.Now & """")
            wrt.WriteLine("Comment=""Export aus FIBUSCAN""")
            wrt.WriteLine("<Block," & DateAndTime.Now & ">")
            wrt.WriteLine("[Mandant]")
            wrt.WriteLine("  pbBuchungskreis=False")
            wrt.WriteLine("  pbMitFremdKonten=False")

            ' Builds the first day of the booking month from a day.month.year string that
            ' Convert.ToDateTime parses with the current culture; for example, month 2 of year Y
            ' gives 01.02.Y.
            Dim BookingMonthBegin As DateTime = Convert.ToDateTime("01." & Format(BookingMonth, "00") & "." & Format(BookingYear, "0000"))
            ' Last day of the booking month. For month 2 this is the first of March minus one day,
            ' so 28 or 29 February depending on the year.
            Dim BookingMonthEnd As DateTime = BookingMonthBegin.AddMonths(1).AddDays(-1)

            ' Period number inside the fiscal year, not the calendar month; see GetRelativeMonth.
            Dim BookingsRelativeMonth As Integer = Me.GetRelativeMonth(BookingMonth)

            wrt.WriteLine("  [FibBuchung]")
            wrt.WriteLine("    pdtBuchZeitRaum=" & Format(BookingMonthEnd, "dd.MM.yyyy"))
            wrt.WriteLine("    pbyZustand=1")
            wrt.WriteLine("    pbyMonat=" & BookingsRelativeMonth.ToString())
            wrt.WriteLine("    plBuchungsform=2")
            wrt.WriteLine("    pbAutofolgeBuchung=True")
            wrt.WriteLine("    pbSkNeuohneAbfrage=True")

            ' Sorting by ID gives an output order that does not depend on the table's row order,
            ' and CurrentRows leaves out deleted rows.
            Using BookingsView As New DataView(Bookings, "", "ID", DataViewRowState.CurrentRows)
                For Each drv As DataRowView In BookingsView
                    Dim b As dtsEvnenex.tabBookingsRow = CType(drv.Row, dtsEvnenex.tabBookingsRow)
                    Dim isCredit As Boolean = False
                    wrt.WriteLine("    [Buchungssatz]")

                    wrt.WriteLine("      [Grundangaben]")
                    ' Only H sets pbHaben=True. Validation has already limited the sign to S or H,
                    ' so the Else branch handles S.
                    If b.DebCredSign = "H" Then
                        isCredit = True
                        wrt.WriteLine("        pbHaben=True")
                    Else
                        isCredit = False
                        wrt.WriteLine("        pbHaben=False")
                    End If
                    wrt.WriteLine("        pbyErfassung=1")
                    wrt.WriteLine("        pbyTyp=1")
                    ' Both amount fields carry the same value, formatted with two decimals using
                    ' the current culture's decimal separator. Validation guarantees the amount is
                    ' positive.
                    wrt.WriteLine("        pcBetrag=" & Format(b.Amount, "0.00"))
                    wrt.WriteLine("        pcEuroBetrag=" & Format(b.Amount, "0.00"))

                    wrt.WriteLine("        pdtDatum_Beleg=" + Format(b.DocDate, "dd.MM.yyyy"))

                    'Umschlüsseln des Buchungsschlüssels nach CS+
                    Dim BookingKeyContraAccount As Integer = Me.EncodeBookingKey(b.BookingKeyContraAccount)

                    ' For sign S, Account goes to the Soll side and ContraAccount to the Haben
                    ' side, with the booking key from EncodeBookingKey on the Haben side. For H
                    ' the sides swap and the key goes to Soll. Example: S, Account 4400 and
                    ' ContraAccount 1200 give plSkNr_Soll=4400 and plSkNr_Haben=1200.
                    If isCredit = False Then
                        wrt.WriteLine("        plSkNr_Haben=" + b.ContraAccount.ToString.Trim)
                        ' Sub-accounts are written only when above zero and are padded to two
                        ' digits by the 00 format, so 5 becomes 05.
                        If b.SubContraAccount > 0 Then
                            wrt.WriteLine("        psGesFiBuEndNrHaben=" + Format(b.SubContraAccount, "00"))
                            wrt.WriteLine("        plUkArtHaben=1")
                        End If
                        wrt.WriteLine("        plSkNr_Soll=" + b.Account.ToString.Trim)
                        ' An Integer compared with Nothing is compared with 0, so a key that comes
                        ' out as 0 writes no key line at all.
                        If BookingKeyContraAccount <> Nothing Then
                            wrt.WriteLine("        plStschlNr_Haben=" + BookingKeyContraAccount.ToString.Trim)
                        End If
                        If b.SubAccount > 0 Then
                            wrt.WriteLine("        psGesFiBuEndNrSoll=" + Format(b.SubAccount, "00"))
                            wrt.WriteLine("        plUkArtSoll=1")
                        End If
                    End If

                    ' Mirror of the S branch, with the two accounts and their sub-accounts
                    ' exchanged.
                    If isCredit = True Then
                        wrt.WriteLine("        plSkNr_Haben=" + b.Account.ToString.Trim)
                        If b.SubAccount > 0 Then
                            wrt.WriteLine("        psGesFiBuEndNrHaben=" + Format(b.SubAccount, "00"))
                            wrt.WriteLine("        plUkArtHaben=1")
                        End If
                        wrt.WriteLine("        plSkNr_Soll=" + b.ContraAccount.ToString.Trim)
                        If BookingKeyContraAccount <> Nothing Then
                            wrt.WriteLine("        plStschlNr_Soll=" + BookingKeyContraAccount.ToString.Trim)
                        End If
                        If b.SubContraAccount > 0 Then
                            wrt.WriteLine("        psGesFiBuEndNrSoll=" + Format(b.SubContraAccount, "00"))
                            wrt.WriteLine("        plUkArtSoll=1")
                        End If
                    End If

                    ' Doc1 and Doc2 were length-checked untrimmed (at most 14 characters) but are
                    ' written trimmed; an empty field writes no line.
                    If b.Doc1.Length > 0 Then
                        wrt.WriteLine("        psBeleg1=" + b.Doc1.Trim)
                    End If

                    If b.Doc2.Length > 0 Then
                        wrt.WriteLine("        plBeleg2=" + b.Doc2.Trim)
                    End If

                    ' The text line is emitted only if something remains after trimming.
                    If b.BookingText.Trim.Length > 0 Then
                        wrt.WriteLine("        pstext=" + b.BookingText.Trim)
                    End If

                    wrt.WriteLine("        plStSchlAutomatik=1")
                    wrt.WriteLine("        pbyOposAus=3")
                    wrt.WriteLine("      [END]")

                    ' A cost block appears only for a positive cost center. Validation has already
                    ' required a cost circle of 1 to 3 whenever the cost center is non-zero.
                    If b.CostCenter > 0 Then
                        wrt.WriteLine("      [Kostenrechnung]")

                        ' The plBuchNrKost value depends only on the booking's sign: 2 for S and 1
                        ' for H.
                        If isCredit = False Then
                            wrt.WriteLine("        plBuchNrKost=2")
                        Else
                            wrt.WriteLine("        plBuchNrKost=1")
                        End If

                        wrt.WriteLine("        [Kostenstellenaufteilung]")
                        wrt.WriteLine("          psKostNr=" + b.CostCenter.ToString.Trim)
                        wrt.WriteLine("          plKostKreisNr=" + b.CostCircle.ToString.Trim)
                        wrt.WriteLine("        [END]")
                        wrt.WriteLine("      [END]")
                    End If

                    ' Only the file name of DocumentLink is written into the record, not its
                    ' folder. With image export on, the file is first copied into the Belege
                    ' subfolder under that same name, overwriting any earlier copy.
                    If b.DocumentLink.Trim.Length > 0 Then
                        Dim fi As New FileInfo(b.DocumentLink)
                        If ExportImageFiles Then
                            Dim MTAImageFilePath As String = MTAImageFolderName + "\" + fi.Name
                            ' Skips the copy when the link already points at the target path, so a
                            ' file is never copied onto itself.
                            If b.DocumentLink <> MTAImageFilePath Then
                                File.Copy(b.DocumentLink, MTAImageFilePath, True)
                            End If
                        End If
                        wrt.WriteLine("      [Belege]")
                        wrt.WriteLine("        plAnzDok=1")
                        wrt.WriteLine("        pbyDokVerweisArt=1")
                        wrt.WriteLine("        [Beleg]")
                        wrt.WriteLine("          pbyDokTyp=3")
                        wrt.WriteLine("          pbyTyp=1")
                        wrt.WriteLine("          psDokPfadName=" + fi.Name)
                        wrt.WriteLine("        [END]")
                        wrt.WriteLine("      [END]")
                    End If

                    wrt.WriteLine("    [END]")
                    ' Counts each booking once its block is complete; the total becomes
                    ' BookingsWritten.
                    BookingCounter += 1
                Next
            End Using

            wrt.WriteLine("  [END]")

            ' Account master section covering every person row in the table, whatever its Type,
            ' placed inside the bookings file.
            If PersonalMasterData IsNot Nothing AndAlso PersonalMasterData.Count > 0 Then
                wrt.WriteLine("  [Stammkonten]")
                ' A booking month before the fiscal-year start month belongs to the fiscal year
                ' that began in the previous calendar year.
                Dim FiscalYearBegin As Integer = BookingYear
                ' Example: with a fiscal start month of 7, booking month 3 of year Y gives begin
                ' year Y-1, while booking month 8 keeps Y.
                If BookingMonth < Me._FiscalYearBeginMonth Then FiscalYearBegin -= 1
                wrt.WriteLine("    psWjBeginn=" & FiscalYearBegin.ToString())

                ' A fiscal year that does not start in January runs into the next calendar year,
                ' so its end year is one after its begin year.
                If Me._FiscalYearBeginMonth <> 1 Then
                    ' Continuing the example, begin year Y-1 gives end year Y; with a January
                    ' start both lines show the same year.
                    wrt.WriteLine("    psWjEnde=" & (FiscalYearBegin + 1).ToString())
                Else
                    wrt.WriteLine("    psWjEnde=" & FiscalYearBegin.ToString())
                End If

                ' Iterates the table's Rows directly, so entries follow table order and no Type
                ' filter applies.
                For Each pm As dtsEvnenex.tabPersonalMasterDataRow In PersonalMasterData.Rows
                    wrt.WriteLine("    [Stammkonto]")
                    wrt.WriteLine("      plNr=" + pm.Account.ToString())
                    ' Example: account 12345 writes 10000 here and 71000 writes 70000; 70000
                    ' itself takes the second branch.
                    If pm.Account < 70000 Then
                        wrt.WriteLine("      plRk_Nr=10000") 'Nummer Debitorenkonto/Kreditorenkonto
                    Else
                        wrt.WriteLine("      plRk_Nr=70000") 'Nummer Debitorenkonto/Kreditorenkonto, für temporäre Personenkonten
                    End If

                    wrt.WriteLine("      psBezeichnung=" + pm.Name)
                    ' The short name is the first 20 characters of Name, so a 25-character name
                    ' loses its last five; psBezeichnung keeps the full Name.
                    Dim AccountDescription As String = pm.Name
                    If AccountDescription.Length > 20 Then
                        AccountDescription = AccountDescription.Substring(0, 20)
                    End If
                    wrt.WriteLine("      psKurzbezeichnung=" + AccountDescription)
                    wrt.WriteLine("      pbyOP=1") 'OP-Verwaltung
                    wrt.WriteLine("      psDevisenWaehr=") 'Währung
                    wrt.WriteLine("    [END]")
                Next

                wrt.WriteLine("  [END]")
            End If

            wrt.WriteLine("[END]")
            wrt.WriteLine("<END>")
            wrt.WriteLine("END_OF_FILE")

            ' Close flushes the buffered text and releases the file before the result is built.
            If Not wrt Is Nothing Then
                wrt.Close()
                wrt.Dispose()
                wrt = Nothing
            End If
        Catch ex As Exception
            ' Releases the file on any failure during writing, such as a failed image copy, before
            ' passing the exception on to WriteMTAFiles.
            If Not wrt Is Nothing Then
                wrt.Close()
                wrt.Dispose()
                wrt = Nothing
            End If

            Throw ex
        End Try

        Dim Result As New InnerMTAWriteResult
        Result.MTAFileName = MTABookingFilePath
        Result.WrittenItems = BookingCounter
        Return Result
    End Function

    ''' <summary>
    ''' Writes one [Kunde] block per row of the Type D view to a per-mandate file in the export
    ''' folder, replacing any earlier file, and returns its path and row count. Blocks follow the
    ''' view's order.
    ''' </summary>
    Private Function WriteMTACustomerMasterDataFile(ByVal ExportPath As String, ByVal dvDebtors As DataView) As InnerMTAWriteResult
        Dim MTADebtorsFilePath As String = ExportPath + "\Kunde_DigiFibu" + Me._MandateNo.ToString.Trim + ".MTA"
        Dim Counter As Integer = 0

        Dim wrt As StreamWriter = Nothing
        Dim enc As Encoding = System.Text.Encoding.GetEncoding(1252)

        Try
            wrt = New StreamWriter(MTADebtorsFilePath, False, enc)
            wrt.WriteLine("ExportedSystem=""FIBUscan""")
            wrt.WriteLine("LangVer=""3.00""")
            wrt.WriteLine("WorkstationID=""1""")
            wrt.WriteLine("CodePage=""ANSI""")
            wrt.WriteLine("Created=""" & DateAndTime.Now & """")
            wrt.WriteLine("Comment=""FIBUScan""")
            wrt.WriteLine("<Block," & DateAndTime.Now & ">")

            For Each drv As DataRowView In dvDebtors
                Dim d As dtsEvnenex.tabPersonalMasterDataRow = CType(drv.Row, dtsEvnenex.tabPersonalMasterDataRow)
                wrt.WriteLine("[Kunde]")
                wrt.WriteLine("  plKundeNr=" + d.Account.ToString)
                ' The name goes on its own line inside a METATEXT block instead of as a key=value
                ' pair.
                wrt.WriteLine("  [METATEXT, psBezeichnung]")
                wrt.WriteLine(d.Name)
                wrt.WriteLine("  [END]")
                ' The short name comes from AccountDescription, which is at most 50 characters
                ' after validation. It is trimmed, cut to 20 characters and left out when blank.
                Dim AccountDescription As String = d.AccountDescription.Trim()
                If AccountDescription.Length > 20 Then
                    AccountDescription = AccountDescription.Substring(0, 20)
                End If
                If AccountDescription.Length > 0 Then
                    wrt.WriteLine("  psKurzname=" + AccountDescription)
                End If
                ' Tested trimmed but written as stored.
                If d.SalesTaxIdentNo.Trim.Length > 0 Then
                    wrt.WriteLine("  psUStIdfk=" + d.SalesTaxIdentNo)
                End If
                ' The address block is written when any one of ZIP code, street, city or country
                ' code is non-blank. It then carries all four values as stored, empty ones
                ' included. Example: with only City set, the block has empty psPLZ, psStrasse and
                ' psIsoCode lines.
                Dim HasAddress As Boolean = False
                If d.ZIPCode.Trim.Length > 0 Then
                    HasAddress = True
                End If
                If d.Street.Trim.Length > 0 Then
                    HasAddress = True
                End If
                If d.City.Trim.Length > 0 Then
                    HasAddress = True
                End If
                If d.CountryCodeIsoII.Trim.Length > 0 Then
                    HasAddress = True
                End If

                If HasAddress Then
                    wrt.WriteLine("  [poAnschrift]")
                    wrt.WriteLine("    plAdrTyp=1")
                    wrt.WriteLine("    psPLZ=" + d.ZIPCode)
                    wrt.WriteLine("    psStrasse=" + d.Street)
                    wrt.WriteLine("    psOrt=" + d.City)
                    wrt.WriteLine("    [poLand]")
                    wrt.WriteLine("      psIsoCode=" + d.CountryCodeIsoII)
                    wrt.WriteLine("    [END]")
                    wrt.WriteLine("  [END]")
                End If
                wrt.WriteLine("[END]")
                Counter += 1
            Next

            ' Trailer lines close the block opened by the <Block,…> header line.
            wrt.WriteLine("<END>")
            wrt.WriteLine("END_OF_FILE")

            If Not wrt Is Nothing Then
                wrt.Close()
                wrt.Dispose()
                wrt = Nothing
            End If
        Catch ex As Exception
            If Not wrt Is Nothing Then
                wrt.Close()
                wrt.Dispose()
                wrt = Nothing
            End If

            Throw ex
        End Try

        Dim Result As New InnerMTAWriteResult
        Result.MTAFileName = MTADebtorsFilePath
        Result.WrittenItems = Counter
        Return Result
    End Function

    ''' <summary>
    ''' Type K counterpart of WriteMTACustomerMasterDataFile, using [Lieferant] sections and
    ''' plLILiefNr as the account key. The 20-character short name and the address rule are the
    ''' same, so a layout change in one writer usually has to be made in both.
    ''' </summary>
    Private Function WriteMTADelivererMasterDataFile(ByVal ExportPath As String, dvCreditors As DataView) As InnerMTAWriteResult
        Dim MTACreditorsFilePath As String = ExportPath + "\Lieferant_DigiFibu" + Me._MandateNo.ToString.Trim + ".MTA"
        Dim Counter As Integer = 0

        Dim wrt As StreamWriter = Nothing
        Dim enc As Encoding = System.Text.Encoding.GetEncoding(1252)

        Try
            wrt = New StreamWriter(MTACreditorsFilePath, False, enc)
            ' Only the header's system and comment values differ from the Type D file.
            wrt.WriteLine("ExportedSystem=""DigiFibu""")
            wrt.WriteLine("LangVer=""3.00""")
            wrt.WriteLine("WorkstationID=""1""")
            wrt.WriteLine("CodePage=""ANSI""")
            wrt.WriteLine("Created=""" & DateAndTime.Now & """")
            wrt.WriteLine("Comment=""Export aus DigiFibu""")

            wrt.WriteLine("<Block," & DateAndTime.Now & ">")

            For Each drv As DataRowView In dvCreditors
                Dim d As dtsEvnenex.tabPersonalMasterDataRow = CType(drv.Row, dtsEvnenex.tabPersonalMasterDataRow)
                wrt.WriteLine("[Lieferant]")
                wrt.WriteLine("  plLILiefNr=" + d.Account.ToString)
                wrt.WriteLine("  [METATEXT, psBezeichnung]")
                wrt.WriteLine(d.Name)
                wrt.WriteLine("  [END]")
                Dim AccountDescription As String = d.AccountDescription.Trim()
                If AccountDescription.Length > 20 Then
                    AccountDescription = AccountDescription.Substring(0, 20)
                End If
                If AccountDescription.Length > 0 Then
                    wrt.WriteLine("  psKurzname=" + AccountDescription)
                End If
                If d.SalesTaxIdentNo.Trim.Length > 0 Then
                    wrt.WriteLine("  psUStIdfk=" + d.SalesTaxIdentNo)
                End If

                Dim HasAddress As Boolean = False
                If d.ZIPCode.Trim.Length > 0 Then
                    HasAddress = True
                End If
                If d.Street.Trim.Length > 0 Then
                    HasAddress = True
                End If
                If d.City.Trim.Length > 0 Then
                    HasAddress = True
                End If
                If d.CountryCodeIsoII.Trim.Length > 0 Then
                    HasAddress = True
                End If

                If HasAddress Then
                    wrt.WriteLine("  [poAnschrift]")
                    wrt.WriteLine("    plAdrTyp=1")
                    wrt.WriteLine("    psPLZ=" + d.ZIPCode)
                    wrt.WriteLine("    psStrasse=" + d.Street)
                    wrt.WriteLine("    psOrt=" + d.City)
                    wrt.WriteLine("    [poLand]")
                    wrt.WriteLine("      psIsoCode=" + d.CountryCodeIsoII)
                    wrt.WriteLine("    [END]")
                    wrt.WriteLine("  [END]")
                End If
                wrt.WriteLine("[END]")
                Counter += 1
            Next

            wrt.WriteLine("<END>")
            wrt.WriteLine("END_OF_FILE")

            If Not wrt Is Nothing Then
                wrt.Close()
                wrt.Dispose()
                wrt = Nothing
            End If
        Catch ex As Exception
            If Not wrt Is Nothing Then
                wrt.Close()
                wrt.Dispose()
                wrt = Nothing
            End If

            Throw ex
        End Try

        Dim Result As New InnerMTAWriteResult
        Result.MTAFileName = MTACreditorsFilePath
        Result.WrittenItems = Counter
        Return Result
    End Function

    ''' <summary>
    ''' Checks each booking row in table order and throws ApplicationException, with the row ID in
    ''' the message, for the first rule it breaks. Nothing or an empty table passes.
    ''' </summary>
    Private Sub Validate_Bookings(ByVal Bookings As dtsEvnenex.tabBookingsDataTable)
        If Bookings IsNot Nothing AndAlso Bookings.Count > 0 Then
            For Each b As dtsEvnenex.tabBookingsRow In Bookings
                Dim ErrPref As String = "Fehler in Buchung ID " + b.ID.ToString + ": "
                ' The amount must be strictly positive, so zero or negative amounts are rejected;
                ' the direction comes only from the S/H sign.
                If b.Amount <= 0 Then
                    Throw New ApplicationException(ErrPref + "Buchungsbetrag ist ungültig. Der Buchungsbetrag darf nicht 0 oder negativ sein.")
                End If

                If b.Amount > 999999999999.99 Then
                    Throw New ApplicationException(ErrPref + "Buchungsbetrag ist ungültig. Der Buchungsbetrag darf nicht größer als 999 999 999 999,99 sein.")
                End If

                If b.DebCredSign <> "S" And b.DebCredSign <> "H" Then
                    Throw New ApplicationException(ErrPref + "Soll-Haben-Kennzeichen ist ungültig. Es muss S oder H übergeben werden.")
                End If

                If b.Account < 1 Or b.Account > 9999999 Then
                    Throw New ApplicationException(ErrPref + "Konto außerhalb des zulässigen Bereiches. Das Konto muss zwischen 1 und 99 999 999 liegen.")
                End If

                If b.SubAccount < 0 Or b.SubAccount > 99 Then
                    Throw New ApplicationException(ErrPref + "Unterkonto außerhalb des zulässigen Bereiches. Das Unterkonto muss zwischen 0 und 99 liegen.")
                End If

                If b.ContraAccount < 1 Or b.ContraAccount > 9999999 Then
                    Throw New ApplicationException(ErrPref + "Gegenkonto außerhalb des zulässigen Bereiches. Das Konto muss zwischen 1 und 99 999 999 liegen.")
                End If

                If b.SubContraAccount < 0 Or b.SubContraAccount > 99 Then
                    Throw New ApplicationException(ErrPref + "UnterGegenkonto außerhalb des zulässigen Bereiches. Das Unterkonto muss zwischen 0 und 99 liegen.")
                End If

                ' Key 0 passes. No mapping row can have source key 0, so such a booking writes no
                ' key line.
                If b.BookingKeyContraAccount < 0 Or b.BookingKeyContraAccount > 99 Then
                    Throw New ApplicationException(ErrPref + "Buchungsschlüssel außerhalb des zulässigen Bereiches. Der Buchungsschlüssel muss zwischen 1 und 99 liegen")
                End If

                ' Account and contra account must differ even when their sub-accounts differ.
                If b.Account = b.ContraAccount Then
                    Throw New ApplicationException(ErrPref + "Konto und Gegenkonto dürfen nicht gleich sein.")
                End If

                If b.Doc1.Length > 14 Then
                    Throw New ApplicationException(ErrPref + " Beleg 1 ist länger als 14 Zeichen. Das Belegfeld 1 darf max. 14 Zeichen lang sein.")
                End If

                If b.Doc2.Length > 14 Then
                    Throw New ApplicationException(ErrPref + " Beleg 2 ist länger als 14 Zeichen. Das Belegfeld 2 darf max. 14 Zeichen lang sein.")
                End If

                ' Comparing with Nothing means non-zero here, and a non-zero cost center then
                ' needs a cost circle of 1 to 3.
                If b.CostCenter <> Nothing Then
                    If b.CostCircle < 1 Or b.CostCircle > 3 Then
                        Throw New ApplicationException(ErrPref + " Angabe Kostenstelle 1ohne Kostenkreis-Nr. ist ungültig oder fehlt. Die Kostenkreis-Nr. muss zwischen 1 und 3 liegen")
                    End If
                End If

                If b.CostCenter < 0 Or b.CostCenter > 999999999 Then
                    Throw New ApplicationException(ErrPref + " Kostenstelle 1 ungültig. Die Kostenstelle 1 muss zwischen 0 und 999 999 999 liegen.")
                End If

                If b.BookingText.Length > 254 Then
                    Throw New ApplicationException(ErrPref + " Der Buchungstext ist zu lang. Der Buchungstext darf max. 254 Zeichen lang sein.")
                End If
                ' The linked document must exist at validation time, so a missing source is
                ' reported here with the booking ID instead of during the copy.
                If b.DocumentLink.Trim.Length > 0 Then
                    If Not System.IO.File.Exists(b.DocumentLink) Then
                        Throw New ApplicationException(ErrPref + " Die Belegdatei '" + b.DocumentLink + "' existiert nicht.")
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Enforces Type D or K, an account range and a non-blank name, and shortens long description,
    ''' city and ZIP code values in place instead of rejecting them.
    ''' </summary>
    Private Sub ValidatePersonalMasterData(ByVal PersonalMasterData As dtsEvnenex.tabPersonalMasterDataDataTable)
        If PersonalMasterData IsNot Nothing AndAlso PersonalMasterData.Count > 0 Then
            For Each p As dtsEvnenex.tabPersonalMasterDataRow In PersonalMasterData
                Dim ErrPref As String = "Pers.-Stammdaten-ID " + p.ID.ToString + ": "
                If p.Type <> "K" And p.Type <> "D" Then
                    Throw New ApplicationException(ErrPref + "Ungültiges Typkennzeichen. Erlaubt sind nur 'D' oder 'K'")
                End If

                If p.Account < 10000 Or p.Account > 999999999 Then
                    Throw New ApplicationException(ErrPref + "Personen-Konto-Nr. ungültig. Die Konto-Nr. muss zwischen 10000 und 99999999 liegen")
                End If

                If p.Name.Trim.Length = 0 Then
                    Throw New ApplicationException(ErrPref + "Bezeichnung des Kunden/Lieferanten fehlt.")
                End If

                ' Truncation writes back into the caller's row and AcceptChanges commits it, so
                ' the row state becomes Unchanged and the longer value is lost. Example: a
                ' 60-character description keeps the first 50 characters after trimming.
                If p.AccountDescription.Trim.Length > 50 Then
                    p.AccountDescription = p.AccountDescription.Trim().Substring(0, 50)
                    p.AcceptChanges()
                End If

                If p.City.Trim.Length > 50 Then
                    p.City = p.City.Trim.Substring(0, 50)
                    p.AcceptChanges()
                End If

                If p.ZIPCode.Trim.Length > 10 Then
                    p.ZIPCode = p.ZIPCode.Trim.Substring(0, 10)
                    p.AcceptChanges()
                End If

                ' The country code is rejected, not truncated, when it is longer than two
                ' characters.
                If p.CountryCodeIsoII.Trim.Length > 2 Then
                    Throw New ApplicationException(ErrPref + "Land darf max. 2 Zeichen lang sein!")
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Runs once from the constructor. Nothing or an empty table passes; otherwise every mapping
    ''' row needs a source key of 1..99 and a target key of 0..99.
    ''' </summary>
    Private Sub Validate_BookingKeyEncodings()
        If Me._BookingKeyEncodings IsNot Nothing AndAlso Me._BookingKeyEncodings.Count > 0 Then
            For Each bke As dtsEvnenex.tabBookingKeyEncodingRow In Me._BookingKeyEncodings
                If bke.SourceBookingKey < 1 Or bke.SourceBookingKey > 99 Then
                    Throw New ApplicationException("Unzulässiger Quellbuchungsschlüssel. Der Quellbuchungsschlüssel muss zwischen 1 und 99 liegen.")
                End If
                If bke.EvnenexCSBookingKey < 0 Or bke.EvnenexCSBookingKey > 99 Then
                    Throw New ApplicationException("Unzulässiger Evnenex Cs+ Buchungsschlüssel. Der Evnenex Cs+  Buchungsschlüssel muss zwischen 0 und 99 liegen.")
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Converts a calendar month to its position in the fiscal year. Example: with start month 4,
    ''' month 2 gives 2-4+1 = -1, plus 12 = 11, and month 4 gives 1. With a January start the month
    ''' is returned unchanged.
    ''' </summary>
    Private Function GetRelativeMonth(ByVal Month As Integer) As Integer
        Dim Result As Integer = 0

        If Me._FiscalYearBeginMonth > 1 Then
            Result = Month - Me._FiscalYearBeginMonth + 1
            If Result <= 0 Then
                Result += 12
            End If
        Else
            Result = Month
        End If

        Return Result
    End Function

    Private Function SqlDate(ByVal Value As Date) As String
        Dim Nullvalue As Date
        If Value = Nullvalue Then
            Return "#" + Nullvalue.ToString + "#"
        Else
            Return "#" + Value.Date.Month.ToString + "/" + Value.Date.Day.ToString + "/" + Value.Date.Year.ToString + "#"
        End If
    End Function

    ''' <summary>
    ''' Returns the mapped key for SourceBookingKey, or the key itself when there is no table or no
    ''' matching row. Example: a mapping from 5 to 40 turns 5 into 40, while an unmapped 7 stays 7.
    ''' </summary>
    Private Function EncodeBookingKey(ByVal SourceBookingKey As Integer) As Integer
        Dim Result As Integer = SourceBookingKey

        If Me._BookingKeyEncodings IsNot Nothing AndAlso Me._BookingKeyEncodings.Count > 0 Then
            Dim bkerow As dtsEvnenex.tabBookingKeyEncodingRow = Me._BookingKeyEncodings.FindBySourceBookingKey(SourceBookingKey)
            If bkerow IsNot Nothing Then
                Result = bkerow.EvnenexCSBookingKey
            End If
        End If

        Return Result
    End Function

#Region " IDisposable Support "
    Private _DisposedValue As Boolean ' Dient zur Erkennung redundanter Aufrufe

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me._DisposedValue Then
        End If
        Me._DisposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Dieser Code wird von Visual Basic hinzugefügt, um das class richtig zu implementieren. Veränderen
    ' Sie ihn nicht mit dem Code-Editor um.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ändern Sie diesen Code nicht. Fügen Sie Bereinigungscode in Dispose(ByVal disposing As Boolean) weiter oben ein.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

End Class
