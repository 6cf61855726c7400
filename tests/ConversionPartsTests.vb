Imports System.IO
Imports System.Text

''' <summary>
''' Job 9's parts that need no SQL server: reading the Assistance-Partner advice, matching payments
''' to open items and writing the protocol.
''' </summary>
Public Class ConversionPartsTests
    Inherits ProgramTestBase

    ''' <summary>
    ''' Each call overwrites the same avis.csv in the data folder with the given lines in UTF-8 and
    ''' returns its path.
    ''' </summary>
    Private Function WriteAdvice(ParamArray lines() As String) As String
        Dim fileName As String = DataFile("avis.csv")
        File.WriteAllLines(fileName, lines, Encoding.UTF8)
        Return fileName
    End Function

    <Fact>
    Public Sub AdviceIsRecognisedAndRead()
        Dim session As Session = StartWithMandate().Session
        ' Header lines start with 0 and item lines with 1, with comma decimals. The header's third
        ' field is expected as the number, the fourth as the date and the fifth as the total. Each
        ' item's second field is the open-item number, the fifth the description and the eighth
        ' the date; 100,00 plus 50,50 gives the total 150,50.
        Dim fileName As String = WriteAdvice("0;AP;12345;05.02.2024;150,50;x;x;x",
                                             "1;4711;100,00;x;Schaden Meier;x;x;10.01.2024",
                                             "1;4712;50,50;x;Schaden Huber;x;x;11.01.2024")

        Dim info As FileInfo = session.GetFileInfo(fileName)
        Dim statement As Statement = New AssistancePartnerReader(session).GetStatement(fileName)

        Assert.Equal(FileTypes.AssistancePartner, info.FileType)
        Assert.False(info.SettlementNoRequired)
        Assert.Equal("12345", statement.Number)
        Assert.Equal(#2/5/2024#, statement.Date)
        Assert.Equal(150.5D, statement.TotalAmount)
        Assert.Equal({"4711", "4712"}, statement.Items.Select(Function(i) i.OpenItemNumber).ToArray)
        Assert.Equal("Schaden Huber", statement.Items(1).Description)
        Assert.Equal(#1/11/2024#, statement.Items(1).Date)
    End Sub

    <Fact>
    Public Sub AdviceWithoutNumberNeedsOneAndABadItemLineFailsTheRead()
        Dim session As Session = StartWithMandate().Session
        ' The empty third header field makes the number required. The negative amount in the third
        ' line makes the read fail with a message ending in that line number.
        Dim fileName As String = WriteAdvice("0;AP;;05.02.2024;100,00;x;x;x",
                                             "1;4711;100,00;x;Schaden Meier;x;x;10.01.2024",
                                             "1;4712;-5,00;x;Storno;x;x;11.01.2024")

        Assert.True(session.GetFileInfo(fileName).SettlementNoRequired)
        Dim ex = Assert.Throws(Of ApplicationException)(Function() New AssistancePartnerReader(session).GetStatement(fileName))
        Assert.EndsWith("Zeile:  3", ex.Message)
        Assert.Equal(FileTypes.Unknown, session.GetFileInfo(WriteAdvice("Kein Avis")).FileType)

        ' A header of too few fields needs a number; a header with a bad date fails the read.
        Assert.True(session.GetFileInfo(WriteAdvice("0;AP;12345", "1;4711;100,00;x;Schaden Meier;x;x;10.01.2024")).SettlementNoRequired)
        Dim badDate As String = WriteAdvice("0;AP;12345;kein Datum;100,00;x;x;x", "1;4711;100,00;x;Schaden Meier;x;x;10.01.2024")
        ex = Assert.Throws(Of ApplicationException)(Function() New AssistancePartnerReader(session).GetStatement(badDate))
        Assert.EndsWith("Zeile:  1", ex.Message)
    End Sub

    <Fact>
    Public Sub MapperMatchesByInvoiceNumberWithinTheTolerance()
        Dim statement As New Statement("avis.csv")
        For Each payment In {("4711", 100D), ("4712", 50D), ("4713", 30D), ("9999", 10D)}
            statement.Items.Add(New StatementItem(statement) With {.OpenItemNumber = payment.Item1, .Amount = payment.Item2, .Type = StatementItemAmountTypes.OpenItemAmount})
        Next
        Dim openItems As New List(Of OPItem) From {
            New OPItem(10001, "4711", #1/10/2024#, 100D),
            New OPItem(10002, "4712", #1/11/2024#, 52D),
            New OPItem(10003, "4713", #1/12/2024#, 40D)}

        ' With a tolerance of 5, 4711 matches exactly and 4712 differs by 52 − 50 = 2, inside the
        ' tolerance. 4713 differs by 10, which exceeds it, but still counts as found, and 9999 has
        ' no open item. Three of four found gives the rate 75, and the latest date is that of the
        ' item for 4713.
        Dim result As MappResult = New OPMapper().Map(statement, openItems, VoucherNoCompareDirection.Complete, 5D)

        Assert.Equal(75D, result.MapRate)
        Assert.Equal(#1/12/2024#, result.LatestOPItemDate)
        Assert.Equal(10001, result.Mappings(0).OPItems.Single.DebtorAccount)
        Assert.Equal(2D, result.Mappings(1).DifferenceAmount)
        Assert.False(result.Mappings(1).MaxDiffAmountExceeded)
        Assert.True(result.Mappings(2).MaxDiffAmountExceeded)
        Assert.Null(result.Mappings(3).OPItems)

        ' A credit within the tolerance, and one payment with three candidates: two payments matched.
        statement.Items.Clear()
        statement.Items.Add(New StatementItem(statement) With {.OpenItemNumber = "4714", .Amount = -20D, .Type = StatementItemAmountTypes.OpenItemAmount})
        statement.Items.Add(New StatementItem(statement) With {.OpenItemNumber = "4715", .Amount = 10D, .Type = StatementItemAmountTypes.OpenItemAmount})
        openItems.Add(New OPItem(10004, "4714", #1/13/2024#, -21D))
        ' The earlier open items stay in the list. The credit −20 against −21 differs by 1, and
        ' all three items numbered 4715 land in one mapping, so both payments count and the rate
        ' is 100.
        openItems.AddRange(Enumerable.Range(1, 3).Select(Function(i) New OPItem(10004 + i, "4715", #1/14/2024#, 10D)))

        result = New OPMapper().Map(statement, openItems, VoucherNoCompareDirection.Complete, 5D)

        Assert.False(result.Mappings(0).MaxDiffAmountExceeded)
        Assert.Equal(3, result.Mappings(1).OPItems.Count)
        Assert.Equal(100D, result.MapRate)
    End Sub

    <Fact>
    Public Sub ProtocolNamesEachLevelAndSeesFailures()
        Dim session As Session = StartWithMandate().Session
        Dim log As Log = session.Log
        log.AddLogEntry(ErrorLogLevel.Information, "Start")
        ' An information entry alone does not count as an error.
        Assert.False(log.HasErrors)
        log.AddLogEntry(ErrorLogLevel.Warning, "Quote")
        log.AddLogEntry(ErrorLogLevel.Failure, "Fehlt" & vbCrLf & "Zweite Zeile")

        ' GetLogFileName builds Protokoll_ plus the advice's base name with .txt in the given
        ' folder.
        Dim fileName As String = log.LogToFile(log.GetLogFileName(DataFile("avis.csv"), DataFolder))

        Assert.True(log.HasErrors)
        Assert.True(log.HasWarnings)
        Assert.Equal(DataFile("Protokoll_avis.txt"), fileName)
        ' Each level name is padded to 15 characters before the text, for example Information (11)
        ' plus 4 spaces. A message's second line is indented by 15 spaces, and the file is read as
        ' code page 1252.
        Dim lines = File.ReadAllLines(fileName, Encoding.GetEncoding(1252))
        Assert.Contains("Information    Start", lines)
        Assert.Contains("Warnung        Quote", lines)
        Assert.Contains("Fehler         Fehlt", lines)
        Assert.Contains(Space(15) & "Zweite Zeile", lines)
    End Sub

End Class
