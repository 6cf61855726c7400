Imports System.IO

''' <summary>
''' Jobs 1-3, 7, 8, 13 and 15: the program's database and mandates through Base and Session.
''' </summary>
Public Class BaseTests
    Inherits ProgramTestBase

    <Fact>
    Public Sub FirstStartCreatesTheDatabaseAndTheNextStartLoadsIt()
        ' The test expects a first start on an empty data folder to create the database file with
        ' version 23.12.1, a limit of one mandate and a licence date three years and one day after
        ' today. A later start in the same folder reads that file instead of creating it.
        Dim first As Base = StartBase()

        Assert.True(first.DataBaseCreated)
        Assert.True(File.Exists(DataFile("JALROLIN-7Database.xml")))
        Assert.Equal("23.12.1", first.DataBaseVersion)
        Assert.Equal(1, first.GeneralSettings.GeneralSettingsRow.MaxMandates)
        Assert.Equal(Today.AddYears(3).AddDays(1), first.GeneralSettings.GeneralSettingsRow.LicenceLimitDate)
        Assert.Equal(0, first.MandateSelectionListView.Count)
        Assert.False(first.HasMandates)
        first.Dispose()

        Dim second As Base = StartBase()
        Assert.False(second.DataBaseCreated)
        Assert.Equal("23.12.1", second.DataBaseVersion)
    End Sub

    <Fact>
    Public Sub NewMandateGetsItsOwnFileAndBothSettingsPages()
        Dim b As Base = StartWithMandate()

        ' The selection entry is the mandate name followed by "(1)". A later test renames the
        ' mandate to Muster and expects "Muster (1)".
        Assert.Equal("Neuer Mandant (1)", b.MandateSelectionListView(0)("Entry"))
        Assert.True(b.HasMandates)
        ' Each mandate keeps two files named by its ID, one of them with the _SIC suffix, and both
        ' must exist right after creation.
        Assert.True(File.Exists(DataFile(b.Session.MandateID & ".XML")))
        Assert.True(File.Exists(DataFile(b.Session.MandateID & "_SIC.XML")))
        Using tree As New MainTreeview
            ' Building the tree from the session gives one mandate node with its two settings
            ' pages in this order.
            tree.Build(b.Session)
            Assert.Equal("Neuer Mandant (1)", tree.Nodes(0).Text)
            Assert.Equal({"Einstellungen allgemein", "Assistance-Partner Einstellungen"}, tree.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray)
            tree.Unload()
        End Using
    End Sub

    <Fact>
    Public Sub NewMandateButtonAddsOneMandateAndRefusesTheNextWith321()
        ' The test relies on AutoAnswer answering each message with Yes instead of showing it, and
        ' on AutoAnswered collecting the numbers of the messages answered that way.
        ixnoviaUniversal.Messenger.AutoAnswer = MsgBoxResult.Yes
        Using main As New frmMain
            main.Show()
            System.Windows.Forms.Application.DoEvents()

            main.ToolStripButtonNewMandate.PerformClick()
            Assert.Equal(1, main.MainToolStripMandateComboBox.Items.Count)
            ' Clearing here keeps only the answers of the second click. The first test shows a
            ' limit of one mandate, so that click is refused with message 321 and the list stays
            ' at one entry.
            ixnoviaUniversal.Messenger.AutoAnswered.Clear()
            main.ToolStripButtonNewMandate.PerformClick()

            Assert.Equal({321}, ixnoviaUniversal.Messenger.AutoAnswered)
            Assert.Equal(1, main.MainToolStripMandateComboBox.Items.Count)
            main.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The caller owns the returned form and must close it; both callers do so in a Using block.
    ''' </summary>
    Private Shared Function ShowMain() As frmMain
        ixnoviaUniversal.Messenger.AutoAnswer = MsgBoxResult.Yes
        Dim main As New frmMain
        main.Show()
        System.Windows.Forms.Application.DoEvents()
        Return main
    End Function

    Private Shared Function FirstMandateID(main As frmMain) As Integer
        Return CInt(CType(main.MainToolStripMandateComboBox.Items(0), DataRowView)("MandateID"))
    End Function

    ''' <summary>
    ''' Deletes the open mandate with the toolbar button, typing the confirmation code as asked.
    ''' </summary>
    Private Shared Sub DeleteWithToolbar(main As frmMain)
        ' PerformClick does not return while the confirmation box is open, so the code is typed
        ' from a Forms timer whose Tick runs on that box's message loop every 100 ms. It waits for
        ' a top-level form other than main that holds a text box, stops itself so the code is
        ' entered only once, then types the phrase and presses the box's accept button.
        Using typeCode As New Timer With {.Interval = 100}
            AddHandler typeCode.Tick, Sub()
                                          Dim box As Form = System.Windows.Forms.Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f IsNot main AndAlso f.TopLevel AndAlso f.Controls.OfType(Of TextBox).Any)
                                          If box Is Nothing Then Exit Sub
                                          typeCode.Stop()
                                          box.Controls.OfType(Of TextBox).First.Text = "ICH_WILL_DIESEN_MANDANTEN_LÖSCHEN"
                                          box.AcceptButton.PerformClick()
                                      End Sub
            typeCode.Start()
            main.ToolStripButtonDeleteMandante.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub DeleteButtonAddsTheFirstMandateAgainOnANewDatabaseAndLaterLeavesNothingToConvert()
        Using main As frmMain = ShowMain()
            main.ToolStripButtonNewMandate.PerformClick()
            ixnoviaUniversal.Messenger.AutoAnswered.Clear()
            DeleteWithToolbar(main)

            ' The database was created in this run, so a new first mandate replaces the deleted one.
            Assert.Equal({31, 26, 33}, ixnoviaUniversal.Messenger.AutoAnswered)
            Assert.Equal(1, main.MainToolStripMandateComboBox.Items.Count)
            main.Close()
        End Using

        ' The second form opens the same folder, now an existing database, so deleting its one
        ' mandate leaves the list empty and disables the delete and convert buttons.
        Using main As frmMain = ShowMain()
            main.ShowMandate(FirstMandateID(main))
            DeleteWithToolbar(main)

            Assert.Equal(0, main.MainToolStripMandateComboBox.Items.Count)
            Assert.False(main.ToolStripButtonDeleteMandante.Enabled)
            Assert.False(main.ToolStripButtonConvertSettlementReport.Enabled)
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub OpeningAMandateHeldByAnotherProcessKeepsTheOpenOneWithItsPageAndItsUpdates()
        Using main As frmMain = ShowMain()
            main.ToolStripButtonNewMandate.PerformClick()
            Dim tree As MainTreeview = main.SplitContainer1.Panel1.Controls.OfType(Of MainTreeview).Single
            tree.SelectedNode = tree.Nodes(0).Nodes(0)
            Dim page As Form = main.SplitContainer1.Panel2.Controls.OfType(Of Form).Single
            Dim mandateID As Integer = FirstMandateID(main)
            ' A real sleep process supplies the ID of a running process, so the lock entry written
            ' next counts as held by another process. It is killed and awaited inside the Using
            ' block so it does not outlive the test.
            Using other As Process = Process.Start(New ProcessStartInfo("sleep", "30") With {.UseShellExecute = False})
                File.WriteAllText(DataFile("JALROLIN-7DataLock.XML"), "<Locks><Lock File=""" & mandateID & ".XML"" ProcessId=""" & other.Id & """ /></Locks>")
                main.ShowMandate(mandateID)
                other.Kill()
                other.WaitForExit()
            End Using

            ' ShowMandate must leave the very same page form in place. An edit made through the
            ' tree's settings object must still reach the mandate's selection entry.
            Assert.Same(page, main.SplitContainer1.Panel2.Controls.OfType(Of Form).Single)
            DirectCast(DirectCast(tree.Nodes(0).Nodes(0).Tag, NodeTagInfo).LogicObject, MandateSettings).MandateSettingsRow.MandateName = "Muster"
            Assert.Equal("Muster (1)", CType(main.MainToolStripMandateComboBox.Items(0), DataRowView)("Entry"))
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub MandateHeldByAnotherRunningProcessIsLockedAndALeftoverLockIsNot()
        Dim b As Base = StartWithMandate()
        Dim mandateID As Integer = b.Session.MandateID
        ' The test's own session is closed first, so the only lock on the mandate is the one
        ' written below.
        b.Session.Dispose()
        b.Session = Nothing
        Dim lockFile As String = DataFile(b.LockFileName)
        Using other As Process = Process.Start(New ProcessStartInfo("sleep", "30") With {.UseShellExecute = False})
            File.WriteAllText(lockFile, "<Locks><Lock File=""" & mandateID & ".XML"" ProcessId=""" & other.Id & """ /></Locks>")
            Assert.Throws(Of MandateLockedException)(Function() New Session(b, RegistryPath, mandateID, False))
            other.Kill()
            other.WaitForExit()
        End Using

        ' With the sleep process gone, the same lock entry names a dead process and no longer
        ' blocks a new session.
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

        ' After Save and Dispose the lock file must hold no Lock element. A fresh start must find
        ' the new name and remember this mandate as the last used one.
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
        ' The handler is attached before the mode is switched on, so the event raised when the
        ' dialog closes is seen.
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
        ' A data folder whose own name holds the marker of the session copies.
        Dim folder As String = DataFile("Sicherung_SIC")
        ' Pointing DataPath in the test's registry key at this folder makes the following starts
        ' use it as the data folder.
        Directory.CreateDirectory(folder)
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RegistryPath)
            key.SetValue("DataPath", folder)
        End Using
        StartWithMandate().Dispose()
        Dim database As String = Path.Combine(folder, "JALROLIN-7Database.xml")
        ' Replacing the stored version text with x gives a database that Init cannot update.
        File.WriteAllText(database, File.ReadAllText(database).Replace(">23.12.1<", ">x<"))
        Dim before As String = File.ReadAllText(database)
        Dim b As New Base

        Dim ex = Assert.Throws(Of ConverterInitFailedException)(Sub() b.Init())

        Assert.Equal(b.Messenger.Message(2).Text(b.ProductName), ex.Message)
        Assert.Equal(before, File.ReadAllText(database))
        ' The failed start must leave the file byte for byte as before and no subfolder behind.
        Assert.Empty(Directory.GetDirectories(folder))
    End Sub

End Class
