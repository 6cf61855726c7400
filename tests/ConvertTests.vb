Imports System.IO
Imports System.Text

''' <summary>
''' Job 9: converting an Assistance-Partner advice as frmMain's Convert button does it, against the
''' replacement accounting SQL server.
''' </summary>
Public Class ConvertTests
    Inherits ProgramTestBase

    ''' <summary>
    ''' The started program with one new mandate, configured by the constructor; every test in this
    ''' class converts through it.
    ''' </summary>
    Private ReadOnly _Base As Base

    Public Sub New()
        _Base = StartWithMandate()
        With _Base.GeneralSettings
            ' The credential fields are changed only between DecryptCredentials and
            ' EncryptCredentials, the same bracket the password test below uses when it changes
            ' the password.
            .DecryptCredentials()
            .GeneralSettingsRow.SQLServerName = "127.0.0.1"
            .GeneralSettingsRow.SQLServerPort = AkteServer.Port
            .GeneralSettingsRow.SQLServerDatabaseName = "Akte"
            .GeneralSettingsRow.SQLUserName = "buchhaltung"
            .GeneralSettingsRow.SQLPassword = "geheim"
            .EncryptCredentials()
        End With
        ' The mandate number must be one the test server knows;
        ' ClientUnknownToTheAccountingSystemFails overrides it with 9999 to get the failure path.
        With _Base.Session.MandateSettings.MandateSettingsRow
            .MandateNo = AkteServer.MandateNo
            ' Folder creates each directory under DataFolder, so the path checks at Convert level
            ' find existing folders.
            .ImportPath = Folder("Import")
            .ExportPath = Folder("Export")
            .ProtocolPath = Folder("Protokoll")
        End With
        ' 1360 is the debit side of every matched payment and 1361 the credit side of an unmatched
        ' one, as the booking tests assert; the two must differ, since SettingsTests shows equal
        ' settlement and clearance accounts give message 268.
        With _Base.Session.AssistancePartnerSettings.AssistancePartnerSettingsRow
            .SettlementAccount = 1360
            .ClearanceAccount = 1361
            .DiscountAccountRegularVAT = 8736
            .DiscountAccountRegularVATBookingKey = 3
        End With
    End Sub

    Private Function Folder(name As String) As String
        ' CreateDirectory also returns an existing directory, so Convert can call this again for
        ' the folder the constructor already made.
        Return Directory.CreateDirectory(Path.Combine(DataFolder, name)).FullName
    End Function

    ''' <summary>
    ''' The Convert button's steps: validation, file type, payment date, conversion.
    ''' </summary>
    Private Function Convert(ParamArray lines() As String) As ConversionResult
        ' Both settings objects must report -1 (no message) first, so a bad setup fails here and
        ' not as a conversion status.
        Assert.Equal(-1, _Base.GeneralSettings.Validate(ValidationLevels.Convert).MessageID)
        Assert.Equal(-1, _Base.Session.Validate(ValidationLevels.Convert).MessageID)
        ' The base name "avis" carries into the outputs: Buchung_avis.MTA in the export folder and
        ' Protokoll_avis.txt in the protocol folder.
        Dim fileName As String = Path.Combine(Folder("Import"), "avis.csv")
        File.WriteAllLines(fileName, lines, Encoding.UTF8)
        Dim info As FileInfo = _Base.Session.GetFileInfo(fileName)
        ' The type is recognised from the content; every test's first line starts with "0;AP".
        Assert.Equal(FileTypes.AssistancePartner, info.FileType)
        ' A fixed payment date keeps the bookings the same on every run.
        info.PaymentDate = #3/15/2026#
        Return _Base.Session.Convert(info)
    End Function

    Private Function Bookings() As String()
        ' The export file is read as code page 1252 and each line trimmed, so assertions can
        ' compare whole "key=value" lines.
        Return File.ReadAllLines(Path.Combine(DataFolder, "Export", "Buchung_avis.MTA"), Encoding.GetEncoding(1252)).Select(Function(l) l.Trim).ToArray
    End Function

    <Fact>
    Public Sub ConnectionTestNeedsTheRightPassword()
        Assert.True(_Base.GeneralSettings.TestSQLConnection(True))
        _Base.GeneralSettings.DecryptCredentials()
        _Base.GeneralSettings.GeneralSettingsRow.SQLPassword = "falsch"
        _Base.GeneralSettings.EncryptCredentials()

        Assert.False(_Base.GeneralSettings.TestSQLConnection(True))
        ' With the wrong password stored, Convert-level validation reports 325 rather than -1.
        Assert.Equal(325, _Base.GeneralSettings.Validate(ValidationLevels.Convert).MessageID)
    End Sub

    <Fact>
    Public Sub LicenceDateWithin90DaysGives336AndAPastOneGives337()
        Dim row As dtsBase.tabGeneralSettingsRow = _Base.GeneralSettings.GeneralSettingsRow
        ' Ten days ahead lies within the 90-day window and gives 336, with the limit date in
        ' dd.MM.yyyy as its only parameter; ten days in the past gives 337.
        row.LicenceLimitDate = Today.AddDays(10)
        Dim soon = _Base.GeneralSettings.Validate(ValidationLevels.Convert)
        Assert.Equal(336, soon.MessageID)
        Assert.Equal({Today.AddDays(10).ToString("dd.MM.yyyy")}, soon.MsgParams)

        row.LicenceLimitDate = Today.AddDays(-10)

        Assert.Equal(337, _Base.GeneralSettings.Validate(ValidationLevels.Convert).MessageID)
    End Sub

    <Fact>
    Public Sub PaymentsThatAllMatchAreBookedToTheirDebtors()
        ' The header total 150,50 is 100,00 plus 50,50; vouchers 4711 and 4712 match open items,
        ' so each line is booked from settlement account 1360 to its debtor (10001 and 10002).
        Dim result As ConversionResult = Convert("0;AP;12345;05.03.2026;150,50;x;x;x",
                                                 "1;4711;100,00;x;Schaden Meier;x;x;10.02.2026",
                                                 "1;4712;50,50;x;Schaden Huber;x;x;12.02.2026")

        Assert.Equal(ConversionStatus.Success, result.Status)
        Dim lines = Bookings()
        Assert.Equal(2, lines.Count(Function(l) l = "[Buchungssatz]"))
        Assert.Contains("plSkNr_Haben=10001", lines)
        Assert.Contains("plSkNr_Haben=10002", lines)
        Assert.Equal(2, lines.Count(Function(l) l = "plSkNr_Soll=1360"))
        Assert.Contains("pcBetrag=50,50", lines)
        ' psBeleg1 takes the advice number from the header line and plBeleg2 the voucher number
        ' from the detail line.
        Assert.Contains("psBeleg1=12345", lines)
        Assert.Contains("plBeleg2=4711", lines)
        Assert.Equal(Path.Combine(DataFolder, "Protokoll", "Protokoll_avis.txt"), result.LogFileName)
        Dim protocol As String = File.ReadAllText(result.LogFileName, Encoding.GetEncoding(1252))
        Assert.Contains("Der Saldo des Verrechnungskonto beträgt 150,50 EUR", protocol)
        Assert.Contains("Das Zahlungsavis wurde vollständig verbucht.", protocol)
    End Sub

    <Fact>
    Public Sub UnmatchedPaymentGoesToTheClearanceAccountWithAWarning()
        ' Voucher 9999 matches no open item, so it is credited to clearance account 1361 with its
        ' name in the text; one match out of two lines gives the 50,00% quota and the warning
        ' status.
        Dim result As ConversionResult = Convert("0;AP;12346;05.03.2026;130,00;x;x;x",
                                                 "1;4711;100,00;x;Schaden Meier;x;x;10.02.2026",
                                                 "1;9999;30,00;x;Unbekannt;x;x;12.02.2026")

        Assert.Equal(ConversionStatus.SuccessWarnings, result.Status)
        Dim lines = Bookings()
        Assert.Contains("plSkNr_Haben=1361", lines)
        Assert.Contains("pstext=Kein OP gefunden: Unbekannt", lines)
        Dim protocol As String = File.ReadAllText(result.LogFileName, Encoding.GetEncoding(1252))
        Assert.Contains("Die Zuordnungsquote beträgt nur 50,00%", protocol)
        Assert.Contains("Klärungskonto 1361", protocol)
    End Sub

    <Fact>
    Public Sub ClientUnknownToTheAccountingSystemFails()
        _Base.Session.MandateSettings.MandateSettingsRow.MandateNo = 9999

        Dim result As ConversionResult = Convert("0;AP;12347;05.03.2026;100,00;x;x;x",
                                                 "1;4711;100,00;x;Schaden Meier;x;x;10.02.2026")

        Assert.Equal(ConversionStatus.Failure, result.Status)
        ' The failure stops before the export file is written, yet the protocol is still written
        ' and names the unknown number.
        Assert.False(File.Exists(Path.Combine(DataFolder, "Export", "Buchung_avis.MTA")))
        Assert.Contains("Mandanten-Nr. 9999 in Addison:Akte nicht gefunden!", File.ReadAllText(result.LogFileName, Encoding.GetEncoding(1252)))
    End Sub

End Class
