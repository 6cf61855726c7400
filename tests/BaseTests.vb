Imports System.IO

''' <summary>
''' Jobs 1-3, 7, 8, 13 and 15: the program's database and mandates through Base and Session.
''' </summary>
Public Class BaseTests
    Inherits ProgramTestBase

    <Fact>
    Public Sub FirstStartCreatesTheDatabaseAndTheNextStartLoadsIt()
        Dim first As Base = StartBase()

        Assert.True(first.DataBaseCreated)
        Assert.True(File.Exists(DataFile("JALROLIN-7Database.xml")))
        Assert.Equal("23.12.1", first.DataBaseVersion)
        Assert.Equal(1, first.GeneralSettings.GeneralSettingsRow.MaxMandates)
        Assert.Equal(Today.AddYears(3).AddDays(1), first.GeneralSettings.GeneralSettingsRow.LicenceLimitDate)
        Assert.Equal(0, first.MandateSelectionListView.Count)
        first.Dispose()

        Dim second As Base = StartBase()
        Assert.False(second.DataBaseCreated)
        Assert.Equal("23.12.1", second.DataBaseVersion)
    End Sub

    <Fact>
    Public Sub NewMandateGetsItsOwnFileAndBothSettingsPages()
        Dim b As Base = StartWithMandate()

        Assert.Equal("Neuer Mandant (1)", b.MandateSelectionListView(0)("Entry"))
        Assert.True(File.Exists(DataFile(b.Session.MandateID & ".XML")))
        Assert.True(File.Exists(DataFile(b.Session.MandateID & "_SIC.XML")))
        Using tree As New MainTreeview
            tree.Build(b.Session)
            Assert.Equal("Neuer Mandant (1)", tree.Nodes(0).Text)
            Assert.Equal({"Einstellungen allgemein", "Assistance-Partner Einstellungen"}, tree.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray)
            tree.Unload()
        End Using
    End Sub

    <Fact>
    Public Sub NewMandateButtonAddsOneMandateAndRefusesTheNextWith321()
        ixnoviaUniversal.Messenger.AutoAnswer = MsgBoxResult.Yes
        Using main As New frmMain
            main.Show()
            System.Windows.Forms.Application.DoEvents()

            main.ToolStripButtonNewMandate.PerformClick()
            Assert.Equal(1, main.MainToolStripMandateComboBox.Items.Count)
            ixnoviaUniversal.Messenger.AutoAnswered.Clear()
            main.ToolStripButtonNewMandate.PerformClick()

            Assert.Equal({321}, ixnoviaUniversal.Messenger.AutoAnswered)
            Assert.Equal(1, main.MainToolStripMandateComboBox.Items.Count)
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub MandateHeldByAnotherRunningProcessIsLockedAndALeftoverLockIsNot()
        Dim b As Base = StartWithMandate()
        Dim mandateID As Integer = b.Session.MandateID
        b.Session.Dispose()
        b.Session = Nothing
        Dim lockFile As String = DataFile(b.LockFileName)
        Using other As Process = Process.Start(New ProcessStartInfo("sleep", "30") With {.UseShellExecute = False})
            File.WriteAllText(lockFile, "<Locks><Lock File=""" & mandateID & ".XML"" ProcessId=""" & other.Id & """ /></Locks>")
            Assert.Throws(Of MandateLockedException)(Function() New Session(b, RegistryPath, mandateID, False))
            other.Kill()
            other.WaitForExit()
        End Using

        b.CreateNewSession(mandateID)

        Assert.Equal(mandateID, b.Session.MandateID)
    End Sub

    <Fact>
    Public Sub SaveWritesTheDatabaseAndTheMandateFileAndQuitReleasesTheLocks()
        Dim b As Base = StartWithMandate()
        ' Save stores the last used mandate only once the general settings are loaded, as the
        ' New mandate button loads them.
        Assert.NotNull(b.GeneralSettings)
        b.Session.MandateSettings.MandateSettingsRow.MandateName = "Muster"
        b.Save(False, True)
        b.Dispose()

        Assert.DoesNotContain("<Lock ", File.ReadAllText(DataFile(b.LockFileName)))
        Dim again As Base = StartBase()
        Dim row As dtsBase.tabMandateListRow = again.DataSet.tabMandateList(0)
        Assert.Equal("Muster", row.MandateName)
        Assert.Equal(row.MandateID, again.GeneralSettings.GeneralSettingsRow.LastUsedMandateID)
        again.CreateNewSession(row.MandateID)
        Assert.Equal("Muster", again.Session.MandateSettings.MandateSettingsRow.MandateName)
    End Sub

    <Fact>
    Public Sub DeleteMandateRemovesItsFilesAndRow()
        Dim b As Base = StartWithMandate()
        Dim mandateID As Integer = b.Session.MandateID

        b.DeleteMandate()

        Assert.Null(b.Session)
        Assert.Equal(0, b.DataSet.tabMandateList.Count)
        Assert.False(File.Exists(DataFile(mandateID & ".XML")))
        Assert.False(File.Exists(DataFile(mandateID & "_SIC.XML")))
    End Sub

    <Fact>
    Public Sub ImperatorDialogUnlocksEverythingAndEndsTheModeWhenClosed()
        Dim b As Base = StartWithMandate()
        Dim deactivated As Boolean = False
        AddHandler b.ImperatorModusDeactivated, Sub() deactivated = True
        b.OnImperatorModusActivated()

        Using dialog As New frmInternalFunctions(b)
            dialog.Show()
            dialog.Controls.OfType(Of Button).First(Function(c) c.Text = "Manuell entsperren").PerformClick()
            Assert.False(File.Exists(DataFile(b.LockFileName)))
            dialog.Close()
        End Using

        Assert.True(deactivated)
        Assert.False(b.ImperatorModusActive)
    End Sub

    <Fact>
    Public Sub OlderDatabaseThatCannotBeUpdatedFailsWithMessage2AndIsRestored()
        StartWithMandate().Dispose()
        Dim database As String = DataFile("JALROLIN-7Database.xml")
        File.WriteAllText(database, File.ReadAllText(database).Replace(">23.12.1<", ">x<"))
        Dim before As String = File.ReadAllText(database)
        Dim b As New Base

        Dim ex = Assert.Throws(Of ConverterInitFailedException)(Sub() b.Init())

        Assert.Equal(b.Messenger.Message(2).Text(b.ProductName), ex.Message)
        Assert.Equal(before, File.ReadAllText(database))
        Assert.Empty(Directory.GetDirectories(DataFolder))
    End Sub

End Class
