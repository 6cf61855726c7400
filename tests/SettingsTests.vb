Imports System.IO

''' <summary>
''' Jobs 4-6: validation of the settings pages' fields (bound text boxes, as the pages bind theirs)
''' and what the settings objects pass on.
''' </summary>
Public Class SettingsTests
    Inherits ProgramTestBase

    <Fact>
    Public Sub MandateSettingsFieldsGiveTheirMessages()
        Dim settings As MandateSettings = StartWithMandate().Session.MandateSettings
        Dim row As DataRow = settings.MandateSettingsRow
        ' Binds a TextBox to the column as the pages do and validates that one field; -1 means no
        ' message.
        Dim check = Function(column As String, text As String) settings.Validate(BoundTextBox(row, column, text), Nothing, False)

        Assert.Equal(116, check("MandateName", "  ").MessageID)
        ' 1000000 lies outside 1 to 999999 and gives 43 with those two bounds as its first
        ' parameters; 0 fails the same way and 999999 passes.
        Dim number = check("MandateNo", "1000000")
        Assert.Equal(43, number.MessageID)
        Assert.Equal({"1", "999999"}, number.MsgParams.Take(2).ToArray)
        Assert.Equal(43, check("MandateNo", "0").MessageID)
        Assert.Equal(-1, check("MandateNo", "999999").MessageID)
        ' A path that does not exist gives 118 for import and 248 for protocol, an empty export
        ' path gives 119, and an existing folder passes.
        Assert.Equal(118, check("ImportPath", Path.Combine(DataFolder, "fehlt")).MessageID)
        Assert.Equal(119, check("ExportPath", "").MessageID)
        Assert.Equal(248, check("ProtocolPath", Path.Combine(DataFolder, "fehlt")).MessageID)
        Assert.Equal(-1, check("ProtocolPath", DataFolder).MessageID)
        ' A new mandate's paths are empty, so it can't be converted yet.
        Assert.Equal(140, settings.Validate(ValidationLevels.Convert).MessageID)
    End Sub

    <Fact>
    Public Sub MandateNameAndNumberChangesReachTheMandateList()
        Dim b As Base = StartWithMandate()
        Dim listChanged As Integer = 0
        ' Counts MandateListChanged events: changing name or number raises at least one, while the
        ' export path raises none.
        AddHandler b.MandateListChanged, Sub() listChanged += 1

        With b.Session.MandateSettings.MandateSettingsRow
            .MandateNo = 4711
            .MandateName = "Muster GmbH"
            Dim afterNameAndNumber As Integer = listChanged
            .ExportPath = DataFolder
            Assert.True(afterNameAndNumber > 0)
            Assert.Equal(afterNameAndNumber, listChanged)
        End With

        ' The list entry is formatted as "Name (Number)".
        Assert.Equal("Muster GmbH (4711)", b.MandateSelectionListView(0)("Entry"))
    End Sub

    <Fact>
    Public Sub AssistancePartnerFieldsGiveTheirMessages()
        Dim settings As AssistancePartnerSettings = StartWithMandate().Session.AssistancePartnerSettings
        Dim row As DataRow = settings.AssistancePartnerSettingsRow
        Dim check = Function(column As String, text As String) settings.Validate(BoundTextBox(row, column, text), Nothing, False)

        ' A new mandate's partner settings already fail Convert-level validation with 293.
        Assert.Equal(293, settings.Validate(ValidationLevels.Convert).MessageID)
        ' Account fields: -1 is rejected (331) but 0 passes for the debtor account, while 0 for
        ' the settlement account gives 294; too large gives 295, non-numeric 296, key 10000 gives
        ' 320.
        Assert.Equal(331, check("DebtorAccount", "-1").MessageID)
        Assert.Equal(-1, check("DebtorAccount", "0").MessageID)
        Assert.Equal(294, check("SettlementAccount", "0").MessageID)
        Assert.Equal(295, check("DiscountAccountRegularVAT", "100000000").MessageID)
        Assert.Equal(296, check("ClearanceAccount", "abc").MessageID)
        Assert.Equal(320, check("DiscountAccountRegularVATBookingKey", "10000").MessageID)
        ' The difference limit uses a comma decimal: 20,00 passes and 20,01 gives 301.
        Assert.Equal(301, check("MaxOpenItemDifferenceAmount", "20,01").MessageID)
        Assert.Equal(-1, check("MaxOpenItemDifferenceAmount", "20,00").MessageID)

        row("SettlementAccount") = 1360
        ' A clearance account equal to the settlement account gives 268, naming both fields as
        ' parameters.
        Dim duplicate = check("ClearanceAccount", "1360")
        Assert.Equal(268, duplicate.MessageID)
        Assert.Equal({"Klärungskonto", "Verrechnungskonto"}, duplicate.MsgParams)
        ' The debtor account and the booking key are no accounts to clash with.
        row("DebtorAccount") = 1361
        row("DiscountAccountRegularVATBookingKey") = 3
        Assert.Equal(-1, check("ClearanceAccount", "1361").MessageID)
        Assert.Equal(-1, check("DiscountAccountRegularVAT", "3").MessageID)
    End Sub

    <Fact>
    Public Sub GeneralSettingsFieldsGiveTheirMessages()
        Dim settings As GeneralSettings = StartBase().GeneralSettings
        Dim row As DataRow = settings.GeneralSettingsRow
        Dim check = Function(column As String, text As String) settings.Validate(BoundTextBox(row, column, text), Nothing, False).MessageID

        ' Fresh general settings fail Edit-level validation with 140.
        Assert.Equal(140, settings.Validate(ValidationLevels.Edit).MessageID)
        Assert.Equal(313, check("SQLUserName", ""))
        Assert.Equal(314, check("SQLPassword", " "))
        Assert.Equal(315, check("SQLServerName", ""))
        Assert.Equal(316, check("SQLServerDatabaseName", ""))
        ' Timeout 14 is rejected and 120 accepted; port 65536 is rejected and 0 accepted.
        Assert.Equal(317, check("SQLServerTimeout", "14"))
        Assert.Equal(-1, check("SQLServerTimeout", "120"))
        Assert.Equal(318, check("SQLServerPort", "65536"))
        Assert.Equal(-1, check("SQLServerPort", "0"))
    End Sub

    ''' <summary>
    ''' Fills the general settings dialog as a user does and leaves it with OK or Cancel.
    ''' </summary>
    Private Shared Sub UseDialog(settings As GeneralSettings, user As String, ok As Boolean)
        Using dialog As New frmGeneralSettings(settings)
            ' The fields are filled once the modal dialog is shown; if it is still visible after
            ' OK, or OK was not wanted, Cancel closes it so ShowDialog returns.
            AddHandler dialog.Shown, Sub()
                                         dialog.txtSQLUserName.Text = user
                                         dialog.txtSQLPassword.Text = "geheim"
                                         dialog.txtSQLServerName.Text = "127.0.0.1"
                                         dialog.txtSQLServerDatabaseName.Text = "Akte"
                                         If ok Then dialog.OK_Button.PerformClick()
                                         If dialog.Visible Then dialog.Cancel_Button.PerformClick()
                                     End Sub
            dialog.ShowDialog()
        End Using
    End Sub

    <Fact>
    Public Sub DialogKeepsOnOkRevertsOnCancelAndStoresCredentialsEncrypted()
        Dim b As Base = StartBase()
        ' OK keeps user "buchhaltung"; the later Cancel must undo "anders" and the other entries
        ' typed in that session.
        UseDialog(b.GeneralSettings, "buchhaltung", True)
        UseDialog(b.GeneralSettings, "anders", False)
        ' The settings are saved to JALROLIN-7Database.xml and the first program is disposed
        ' before a second one reads them back.
        b.Save(False, True)
        b.Dispose()

        ' Neither the user name nor the password appears in plain text in the stored file; only
        ' DecryptCredentials restores them.
        Dim stored As String = File.ReadAllText(DataFile("JALROLIN-7Database.xml"))
        Assert.DoesNotContain("buchhaltung", stored)
        Assert.DoesNotContain("geheim", stored)
        Dim again As GeneralSettings = StartBase().GeneralSettings
        again.DecryptCredentials()
        Assert.Equal("buchhaltung", again.GeneralSettingsRow.SQLUserName)
        Assert.Equal("geheim", again.GeneralSettingsRow.SQLPassword)
        Assert.Equal("Akte", again.GeneralSettingsRow.SQLServerDatabaseName)
    End Sub

End Class
