Imports ixnoviaUniversal

Friend Class Base
    Implements IDisposable

#Region "Private Member"
    Private _XMLDBManager As ixnoviaUniversal.xmlDBManager = Nothing
    Private _DataSet As dtsBase = Nothing
    Private _Messenger As ixnoviaUniversal.Messenger = Nothing
    Private _WebServices As ixnoviaUniversal.Web.WebServices = Nothing
    Private _GeneralSettings As GeneralSettings = Nothing
    Private _IsInitialized As Boolean = False
    Private _CustomerName As String = ""
    Private _CustomerNo As String = ""
    Private _BypassLicencingDateTime As Date
    Private _FirstMandateAutoLoad As Boolean = False
#End Region

#Region "Structures"
    ''' <summary>
    ''' Struktur, die das Ergebnis einer Validation aufnimmt.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Structure ValidateResult

        Dim MessageID As Integer
        Dim MsgParams() As String
        Dim LogicObject As Object
        Dim InvalidFieldName As String

    End Structure
#End Region

#Region "Events"
    ''' <summary>
    ''' Wird ausgelöst, unmittelbar bevor eine Session verändert wird.
    ''' </summary>
    ''' <param name="FirstLoad">Wird True geliefert, wurde die erste Session geöffnet.</param>
    ''' <remarks></remarks>
    Friend Event SessionChanging(ByVal FirstLoad As Boolean)

    ''' <summary>
    ''' Wird ausgelöst, unmittelbar nachdem eine neue Session geöffnet wurde.
    ''' </summary>
    ''' <param name="mandateID">ID des Mandanten, auf den sich die neue Session bezieht. Wenn -1 geliefert wird, wurde 
    ''' kein Mandant geladen.</param>
    ''' <remarks></remarks>
    Friend Event SessionChanged(ByVal mandateID As Integer)

    ''' <summary>
    ''' Wird ausgelöst, wenn ein neuer Mandant angelegt wurde.
    ''' </summary>
    ''' <param name="mandateID">ID des Mandanten.</param>
    ''' <remarks></remarks>
    Friend Event MandateAdded(ByVal mandateID As Integer)

    ''' <summary>
    ''' Wird ausgelöst, wenn ein Mandant gelöscht wurde.
    ''' </summary>
    ''' <param name="mandateID">ID des gelöschten Mandanten.</param>
    ''' <remarks></remarks>
    Friend Event MandateDeleted(ByVal mandateID As Integer)

    ''' <summary>
    ''' Wird ausgelöst, wenn sich der Inhalt der Mandantenliste geändert hat.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Event MandateListChanged()

    ''' <summary>
    ''' Wird ausgelöst, wenn der Imperator-Modus benötigt wird.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Event ImperatorModusRequired()

    ''' <summary>
    ''' Wird ausgelöst, wenn der Imperator-Modus aktiviert wurde.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Event ImperatorModusActivated()

    ''' <summary>
    ''' Wird ausgelöst, wenn der Imperator-Modus deaktiviert wurde.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Event ImperatorModusDeactivated()
#End Region

#Region "Public Functions"
    ''' <summary>
    ''' Konstruktor.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        'Laden des XML-Strings
        Dim messageFileName As String

        '-----Initialisierung des Messengers.

        'Instanzierung
        _Messenger = New ixnoviaUniversal.Messenger

        'Default-Meldungsdatei 
        messageFileName = My.Application.Info.DirectoryPath & _
                            "\" & GlobalConstants.MessageFileName

        'Festlegen der Defaults.
        If Not System.IO.File.Exists(messageFileName) Then
            Throw New ApplicationException("Meldungsdatei" & vbNewLine & _
                                                messageFileName & vbNewLine & _
                                                " nicht gefunden.")
        End If

        'Laden der Meldungsdatei.
        Try
            _Messenger.LoadMessageFile(messageFileName)
        Catch ex As Exception
            Throw New ApplicationException("Unerwarteter Ausnahmefehler beim Laden der Meldungsdatenbank." & vbNewLine & _
                                           "Details:" & vbNewLine & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Führt die Initialisierung der Konverter-Software durch.
    ''' Muss zuerst ausgeführt werden!!!
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Friend Sub Init()

        ' Every failure leaves the Catch as a Converter exception, so _IsInitialized stays False
        ' and SessionChanged(-1) is not raised.
        Try

            _DataSet = New dtsBase

            ' The version must match the one CreateDatabase writes into tabDataBaseVersion.
            _XMLDBManager = New ixnoviaUniversal.xmlDBManager(GlobalConstants.RegistryPath, _
                                                             _DataSet, _
                                                             GlobalConstants.DataBaseFileName, _
                                                             GlobalConstants.RequiredDataBaseVersion, _
                                                             Me.LockFileName, _
                                                             New ixnoviaUniversal.xmlDBManager.ExternalDBCreate(AddressOf CreateDatabase), _
                                                             New ixnoviaUniversal.xmlDBManager.ExternalDBUpdater(AddressOf UpdateDataBase))

            _XMLDBManager.LoadWhenLocked = False
            _XMLDBManager.Load()

            ' This is set after Load, so constraint checks apply to all later edits such as
            ' AddMandate.
            _DataSet.EnforceConstraints = True

        Catch ex As Exception
            ' Each branch throws, so the flag only decides whether the generic message 4 is used.
            Dim handled As Boolean = False

            If TypeOf ex Is ixnoviaUniversal.xmlDBManager.DataBaseCanNotLockException Then
                handled = True
                Throw New ConverterInitFailedException(Messenger.Message(0).Text(ex.Message & vbNewLine & ex.StackTrace))
            End If

            If TypeOf ex Is ixnoviaUniversal.xmlDBManager.DataBaseCanNotUnlockException Then
                handled = True
                Throw New ConverterInitFailedException(Messenger.Message(1).Text)
            End If

            If TypeOf ex Is ixnoviaUniversal.xmlDBManager.UserAbortedException Then
                handled = True
                ' An empty text is used here. The separate exception type lets callers tell an
                ' abort apart from a failure.
                Throw New ConverterInitUserAbortedException("")
            End If

            If TypeOf ex Is ixnoviaUniversal.xmlDBManager.DataBaseUpdateException Then
                handled = True
                Throw New ConverterInitFailedException(Messenger.Message(2).Text(Me.ProductName))
            End If

            If TypeOf ex Is ixnoviaUniversal.xmlDBManager.DataBaseCreateException Then
                handled = True
                Throw New ConverterInitFailedException(Messenger.Message(3).Text)
            End If

            If Not handled Then
                Throw New ConverterInitFailedException(Messenger.Message(4).Text(ex.Message & vbNewLine & ex.StackTrace))
            End If

        End Try

        'Jetzt ist dtsBase geladen
        _IsInitialized = True

        ' -1 tells listeners that the database is loaded but no mandate is open.
        RaiseEvent SessionChanged(GlobalConstants.MandateIDNone)

    End Sub

#End Region

#Region "Read only Properties "

    ''' <summary>
    ''' Greift auf den Messenger zu.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property Messenger() As ixnoviaUniversal.Messenger
        Get
            Return _Messenger
        End Get
    End Property

    ''' <summary>
    ''' Liefert ein Handle auf die Session.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>
    ''' Wenn keine Session geöffnet ist, wird Nothing geliefert.
    ''' </remarks>
    Friend Property Session() As Session

#End Region

#Region "Properties Read Only"

    ''' <summary>
    ''' Greift auf das allgemeine Setting-Object zu.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>
    ''' Kann Nothing sein, wenn das Objekt nicht erzeugt wurde. 
    ''' </remarks>
    Friend ReadOnly Property GeneralSettings() As Ixnovia.Application.JALROLIN_7.GeneralSettings
        Get

            ' The object is created lazily on first access. After Dispose this returns the earlier
            ' object, or Nothing if none was ever made.
            If Not _DisposedValue AndAlso _GeneralSettings Is Nothing Then _GeneralSettings = New GeneralSettings(Me)

            Return _GeneralSettings

        End Get
    End Property

    ''' <summary>
    ''' Gibt an, ob die Datenbank im ReadOnly-Modus geöffnet ist.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property DataBaseIsReadOnly() As Boolean
        Get
            ' This throws NullReferenceException before Init or after Dispose, because
            ' _XMLDBManager is Nothing then.
            Return _XMLDBManager.IsReadonly
        End Get
    End Property

    ''' <summary>
    ''' Greift auf das Initialisiert Flag zu.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property Initialized() As Boolean
        Get
            Return _IsInitialized
        End Get
    End Property

    ''' <summary>
    ''' Gibt an, ob die Datenbank neu erzeugt wurde.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property DataBaseCreated() As Boolean
        Get
            Return _XMLDBManager.DataBaseCreated
        End Get
    End Property

    ''' <summary>
    ''' Liefert das Password des Imperatormodus.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property ImperatorPassword() As String
        Get

            Const PASSWORD As String = "IMPERATOR_PASSWORD_PLACEHOLDER"

            Return PASSWORD

        End Get
    End Property

    ''' <summary>
    ''' Liefert den Namen der Software-Sperrdatei.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property LockFileName() As String
        Get

            ' This is the same lock file name that Init hands to xmlDBManager.
            Return GlobalConstants.LockFileName

        End Get
    End Property

    ''' <summary>
    ''' Gibt an, ob der erste Mandant automatisch geladen wird.
    ''' Programmatorisch bis auf weiteres null gesetzt.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property FirstMandateAutoLoad() As Boolean
        Get
            ' Nothing in this class assigns the field, so it stays False and SessionChanging
            ' always receives False.
            Return _FirstMandateAutoLoad
        End Get
    End Property

    ''' <summary>
    ''' Liefert den Verschlüsselungs-Key.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property EncryptionKey() As Byte()
        Get

            Dim byteArray() As Byte = {&H0, &H0, &H0, &H0, &H0, &H0, _
                                       &H0, &H0, &H0, &H0, &H0, &H0, _
                                       &H0, &H0, &H0, &H0}

            Return byteArray

        End Get
    End Property

    ''' <summary>
    ''' Liefert den Zugriff auf das DataSet.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property DataSet() As dtsBase
        Get
            Return _DataSet
        End Get
    End Property

    ''' <summary>
    ''' Liefert das Datenverzeichnis.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property DataPath() As String
        Get
            Return _XMLDBManager.DataPath
        End Get
    End Property

    ''' <summary>
    ''' Liefert eine View auf die Einträge in der Mandantenliste.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property MandateSelectionListView() As System.Data.DataView
        Get

            ' The rows go into a detached table, so the view is a snapshot and edits to it never
            ' reach tabMandateList.
            Dim myTable As New DataTable
            Dim newRow As DataRow

            myTable.Columns.Add("MandateID", GetType(Integer))
            myTable.Columns.Add("Entry", GetType(String))

            'Alle Mandanteneinträge außer MandateID = -1 übertragen
            For Each tableRow As dtsBase.tabMandateListRow In _DataSet.tabMandateList.Rows
                ' The -1 row follows the "no mandate" convention used by SessionChanged and
                ' LastUsedMandateID.
                If tableRow.MandateID <> GlobalConstants.MandateIDNone Then
                    newRow = myTable.NewRow
                    newRow.Item("MandateID") = tableRow.MandateID
                    newRow.Item("Entry") = tableRow.MandateName & " (" & tableRow.MandateNo.ToString & ")"
                    myTable.Rows.Add(newRow)
                End If
            Next

            myTable.AcceptChanges()

            ' The sort is by text. For the same name, "(10)" comes before "(2)".
            Return New DataView(myTable, "", "Entry", DataViewRowState.CurrentRows)

        End Get
    End Property

    ''' <summary>
    ''' Greift auf das Flag HasMandates zu.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property HasMandates() As Boolean
        Get

            Dim myRetVal As Boolean = False

            '---Mandate checken----
            If DataSet.tabMandateList.Count > 0 Then
                'Es sind Mandanten vorhanden!

                myRetVal = True

            End If

            Return myRetVal

        End Get
    End Property

    Friend ReadOnly Property ImperatorModusActive() As Boolean
        Get
            Return _ImperatorModusActive
        End Get
    End Property

    Friend ReadOnly Property AccountingSystemsView() As System.Data.DataView
        Get
            Return _AccountingSystemsView
        End Get
    End Property

#End Region

#Region "ReadOnly Properties General"

    ''' <summary>
    ''' Liefert den SoftwareNamen.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property ProductName() As String
        Get
            Return "JALROLIN-7: Addison:Akte <-> Avise"
        End Get
    End Property

    ''' <summary>
    ''' Liefert die SoftwareSeriennummer.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property SerialNo() As String
        Get
            Return "035032"
        End Get
    End Property

    ''' <summary>
    ''' Liefert die DatenbankVersion.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property DataBaseVersion() As String
        Get
            ' This throws when tabDataBaseVersion has no rows. CreateDatabase writes exactly one.
            Return _DataSet.tabDataBaseVersion.Rows(0).Item("Version").ToString.Trim
        End Get
    End Property

    ''' <summary>
    ''' Liefert die ProgrammVersion.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property Programversion() As String
        Get
            Return My.Application.Info.Version.ToString
        End Get
    End Property

#End Region

#Region "Friend Functions"

    ''' <summary>
    ''' Legt einen neuen Mandanteneintrag an.
    ''' Die Funktion schreibt in MandateNo die nächste MandateNo an, die vergeben werden kann.
    ''' </summary>
    ''' <param name="mandateName">Name des neuen Mandanten.</param>
    ''' <returns>ID des neuen Mandanten.</returns>
    ''' <remarks></remarks>
    Friend Function AddMandate(ByVal mandateName As String) As Integer

        Dim retValue As Integer = GlobalConstants.MandateIDNone
        ' This is the number used when the list is empty.
        Dim mandateNo As Integer = 1

        'MandantenNr neu festlegen
        Using myView As New DataView(_DataSet.tabMandateList, _
                       "", "MandateNo", DataViewRowState.CurrentRows)

            If myView.Count > 0 Then
                ' The view is sorted ascending by MandateNo, so the last row holds the highest
                ' number. For numbers 1, 2 and 5 the next is 6, and gaps are never reused.
                mandateNo = CType(myView(myView.Count - 1).Row, dtsBase.tabMandateListRow).MandateNo + 1
            End If

        End Using

        Try

            ' A blank or whitespace-only name is replaced. A name of Nothing fails here and
            ' surfaces as ConverterNewMandateIDException.
            If mandateName.Trim.Length = 0 Then mandateName = "Neuer Mandant"

            'MandateID wird generiert
            Dim newRow As dtsBase.tabMandateListRow = _DataSet.tabMandateList.NewtabMandateListRow
            newRow.MandateName = mandateName
            newRow.MandateNo = mandateNo

            _DataSet.tabMandateList.AddtabMandateListRow(newRow)
            _DataSet.tabMandateList.AcceptChanges()

            ' Save does nothing when the database is read-only or Init has not run, so the new row
            ' then exists only in memory.
            Save(False, False)

            ' The ID is read only after the row has been added, so it holds the value the table
            ' assigned.
            retValue = newRow.MandateID

            ' The event is raised inside the Try, so an exception from a handler is wrapped in
            ' ConverterNewMandateIDException even though the row is already added.
            RaiseEvent MandateAdded(retValue)

        Catch ex As Exception
            Throw New ConverterNewMandateIDException(ex.Message)
        End Try

        ' On success the new ID is returned. Every failure throws, so -1 never comes back.
        Return retValue

    End Function

    ''' <summary>
    ''' Löscht den aktuellen Mandantendatensatz und das zugehörige DatenSet.
    ''' </summary>
    ''' <remarks>
    ''' Zuerst muss die Session geschlossen werden.
    ''' </remarks>
    Friend Sub DeleteMandate()

        ' Without an open session nothing is deleted. Only the current mandate can be removed.
        If Session Is Nothing Then Exit Sub

        ' The ID is captured before the session is disposed.
        Dim mandateID As Integer = Session.MandateID

        Session.DeleteDataSet()

        'Die Session wird unbrauchbar 
        Session.Dispose()
        Session = Nothing
        GC.Collect()

        'Jetzt kann der Mandantendatensatz gelöscht werden.
        DataSet.tabMandateList.FindByMandateID(mandateID).Delete()
        ' The row is removed from the table here but is not written to disk, because this method
        ' never calls Save.
        DataSet.tabMandateList.AcceptChanges()

        ' Session is already Nothing when this event fires, and SessionChanged(-1) follows it.
        RaiseEvent MandateDeleted(mandateID)

        Session = Nothing
        RaiseEvent SessionChanged(GlobalConstants.MandateIDNone)

    End Sub

    ''' <summary>
    ''' Legt eine neue Session fest.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub CreateNewSession(ByVal mandateID As Integer)

        Dim newSession As Session = Nothing
        Dim startedWithAProgressBar As Boolean = False
        Dim enableProgressForms As Boolean = True
        Dim frm As frmSessionChanging = Nothing

        ' This is raised before any work, even when creating the session later fails.
        RaiseEvent SessionChanging(_FirstMandateAutoLoad)

        'Eventuell routing kill
        If Session IsNot Nothing Then         'Routing umbiegen
            ' The handler is detached from the old session so its settings changes stop reaching
            ' the mandate list during the switch.
            RemoveHandler Session.MandateSettingsChanged, AddressOf Session_MandateSettingsChanged
        End If

        Try

            'Falls schon eine Session existiert
            If Session IsNot Nothing Then
                ' The old session's progress forms are suppressed while the waiting window is
                ' shown. On the first load there is no waiting window.
                Session.EnableProgressForms = False
                startedWithAProgressBar = True
                enableProgressForms = False
            End If

            If startedWithAProgressBar Then
                frm = New frmSessionChanging
                frm.Show()
            End If

            'Es gibt schon eine Session?
            If Session IsNot Nothing Then
                startedWithAProgressBar = True
                enableProgressForms = False
            End If

            ' The new session is built while the old one is still open. The old one is saved and
            ' disposed only after construction succeeds, so a failure here leaves the old session
            ' in place.
            newSession = New Session(Me, GlobalConstants.RegistryPath, mandateID, enableProgressForms)

            If Session IsNot Nothing Then
                ' The old session is saved before it is disposed, so its data is not lost on the
                ' switch.
                Session.Save(False)
                Session.Dispose()
                Session = Nothing
            End If

            Session = newSession
            ' The handler is attached once per session, matching the removal before the switch.
            AddHandler Session.MandateSettingsChanged, AddressOf Session_MandateSettingsChanged

            Session.EnableProgressForms = True

            If frm IsNot Nothing Then
                frm.Close()
                frm.Dispose()
            End If

            RaiseEvent SessionChanged(mandateID)

        Catch ex As Exception

            If frm IsNot Nothing Then
                frm.Close()
                frm.Dispose()
            End If

            ' A partially created session is disposed so it cannot hold on to the mandate's data.
            If newSession IsNot Nothing Then
                newSession.EnableProgressForms = False
                newSession.Dispose()
                newSession = Nothing
            End If

            ' A user abort and MandateLockedException end the switch quietly: nothing is rethrown
            ' and SessionChanged is not raised; the old session stays open with its handler and
            ' progress forms.
            Dim doRaise As Boolean = False

            'wegen Abbruch kommt es zu keinem Fehler
            If TypeOf ex Is ixnoviaUniversal.xmlDBManager.UserAbortedException Then
                doRaise = True
            End If

            If TypeOf ex Is MandateLockedException Then
                doRaise = True
            End If

            ' Any other error also closes the current session before the exception is passed on to
            ' the caller.
            If Not doRaise Then
                If Session IsNot Nothing Then
                    Session.Dispose()
                    Session = Nothing
                End If
                Throw ex
            ElseIf Session IsNot Nothing Then
                AddHandler Session.MandateSettingsChanged, AddressOf Session_MandateSettingsChanged
                Session.EnableProgressForms = True
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Führt ein manuelles Entsperren der Software durch.
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub XMLUnlock()

        'Eigene Datenbank
        If Not _XMLDBManager Is Nothing Then _XMLDBManager.UnlockAll()

    End Sub

    ''' <summary>
    ''' This is passed to xmlDBManager as its create callback. It writes one version row and one
    ''' general settings row.
    ''' </summary>
    Friend Sub CreateDatabase(ByVal dataSetToFill As DataSet)

        Dim myDataSet As dtsBase = DirectCast(dataSetToFill, dtsBase)
        Dim datBaseVersionTable As dtsBase.tabDataBaseVersionDataTable = myDataSet.tabDataBaseVersion

        'DatabaseVersion
        '---------------
        datBaseVersionTable.Clear()
        ' This must equal the version Init passes to xmlDBManager.
        datBaseVersionTable.AddtabDataBaseVersionRow(GlobalConstants.RequiredDataBaseVersion)
        datBaseVersionTable.AcceptChanges()

        'GeneralSettings
        '---------------
        Dim newRow As dtsBase.tabGeneralSettingsRow = myDataSet.tabGeneralSettings.NewtabGeneralSettingsRow

        newRow.SQLPassword = ""
        newRow.SQLUserName = ""
        newRow.SQLServerDatabaseName = ""
        newRow.SQLServerName = ""
        newRow.SQLServerTimeout = 15
        newRow.SQLServerPort = 0
        ' -1 means no mandate was used yet.
        newRow.LastUsedMandateID = GlobalConstants.MandateIDNone
        newRow.MaxMandates = 1
        ' The licence limit is three years and one day after the creation date.
        newRow.LicenceLimitDate = Now.Date.AddYears(3).AddDays(1)
        myDataSet.tabGeneralSettings.Rows.Add(newRow)

        myDataSet.AcceptChanges()

    End Sub

    ''' <summary>
    ''' The Updater's result is returned unchanged to xmlDBManager.
    ''' </summary>
    Private Function UpdateDataBase(ByVal datasetFileName As String, _
                                    ByVal currentDataBaseVersion As String, _
                                    ByVal requiredDataBaseVersion As String) As Boolean

        Dim retValue As Boolean = False
        Dim myUpdater As Updater

        myUpdater = New Updater(Me)
        retValue = myUpdater.Update(datasetFileName, currentDataBaseVersion, requiredDataBaseVersion)

        If Not myUpdater Is Nothing Then
            GC.Collect()
        End If

        Return retValue

    End Function
#End Region

#Region "Routings"

    ''' <summary>
    ''' This relies on Session being the current session that raised the event. FindByMandateID
    ''' returns Nothing when the row is missing.
    ''' </summary>
    Private Sub Session_MandateSettingsChanged(ByVal newMandateNo As Integer, ByVal newMandateName As String)

        'MandantenListe aktualisieren
        Dim row As dtsBase.tabMandateListRow = DataSet.tabMandateList.FindByMandateID(Session.MandateID)
        row.MandateNo = newMandateNo
        row.MandateName = newMandateName
        ' The change is accepted in memory only and reaches disk with the next Save.
        row.AcceptChanges()

        'Events feuern
        RaiseEvent MandateListChanged()

    End Sub
#End Region

#Region "Imperator"

    ''' <summary>
    ''' The event is raised before the flag changes, so handlers still read the previous
    ''' ImperatorModusActive value.
    ''' </summary>
    Friend Sub OnImperatorModusActivated()
        RaiseEvent ImperatorModusActivated()
        _ImperatorModusActive = True
    End Sub

    ''' <summary>
    ''' The event is raised before the flag changes, so handlers still read the previous value.
    ''' </summary>
    Friend Sub OnImperatormodusDeactivated()
        RaiseEvent ImperatorModusDeactivated()
        _ImperatorModusActive = False
    End Sub

#End Region

#Region "Private Member"
    Private _DisposedValue As Boolean = False
    Private _ImperatorModusActive As Boolean = False
    Private _AccountingSystemsView As System.Data.DataView
#End Region

#Region "Rescue"
    Friend Sub Save(ByVal emergency As Boolean, ByVal applicationIsClosing As Boolean)

        Dim doSave As Boolean = True

        ' Saving is skipped when there is no manager, the database is read-only, or Init has not
        ' run.
        If _XMLDBManager Is Nothing Then doSave = False
        If doSave AndAlso _XMLDBManager.IsReadonly Then doSave = False
        If Not _IsInitialized Then doSave = False

        If doSave Then

            ' When no session is open, -1 is stored as the last used mandate.
            Dim currentMandateID As Integer = GlobalConstants.MandateIDNone

            If Not Session Is Nothing Then currentMandateID = Session.MandateID

            'Setzen der letzten Mandantennummer
            If Not _GeneralSettings Is Nothing Then

                Dim genSetLine As dtsBase.tabGeneralSettingsRow
                ' The settings object is touched only if it already exists, which avoids lazy
                ' creation through the property.
                genSetLine = GeneralSettings.GeneralSettingsRow
                genSetLine.LastUsedMandateID = currentMandateID
                genSetLine.AcceptChanges()

            End If

            ' The base database is saved before the session's own data.
            _XMLDBManager.Save(emergency)

            If Not Session Is Nothing Then Session.Save(emergency)

        End If

    End Sub

#End Region

#Region "Unmanaged ressourcen"

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    ''' <summary>
    '''  Dispose.
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not _DisposedValue Then
            If disposing Then

                ' Clearing the manager makes Save a no-op after Dispose.
                If Not _XMLDBManager Is Nothing Then

                    _XMLDBManager.Dispose()
                    _XMLDBManager = Nothing

                End If

                If Not Session Is Nothing Then Session.Dispose()

            End If
        End If
        ' After this, GeneralSettings no longer creates a new object.
        _DisposedValue = True
    End Sub

    ''' <summary>
    ''' Dispose.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
