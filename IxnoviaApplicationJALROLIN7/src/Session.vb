' Holds one mandate's working session: it loads or creates the mandate's XML-backed data set
' through an xmlDBManager, exposes lazily built settings and log objects, and converts a
' payment-advice file into booking records. Convert runs a fixed pipeline where each stage runs
' only if the previous one succeeded: GetStatement reads the payments, GetOpenItems fetches and
' consolidates open items over SQL, MappStatementToOpenItems matches the two, GetAccountingRecords
' turns the matches into booking records and WriteMTAFile writes them out. Every stage reports
' through the shared Log, and its warnings and errors decide the final ConversionStatus; the log
' is then written to a protocol file. Save, DeleteDataSet and Dispose all guard or release the
' single shared xmlDBManager. With Option Compare Text, string "=" comparisons in this file ignore
' case.
Option Compare Text

Imports System.Text

Friend Class Session
    Implements IDisposable

#Region "Session Declarations"
#Region "Events"
    ''' <summary>
    ''' Raised only through OnMandateSettingsChanged, because Visual Basic allows RaiseEvent only
    ''' inside the declaring class.
    ''' </summary>
    Friend Event MandateSettingsChanged(ByVal newMandateNo As Integer, ByVal newMandateName As String)
    Friend Event Saving()
    Friend Event Saved()
    ''' <summary>
    ''' The constructor raises Initializing before any loading, then exactly one of
    ''' InitializingComplete or InitializingFailed.
    ''' </summary>
    Friend Event Initializing()
    Friend Event InitializingComplete()
    Friend Event InitializingFailed()
#End Region

#Region "Variables"
    ''' <summary>
    ''' The only owner of the file lock for this mandate's data; it is set to Nothing after
    ''' DeleteDataSet or Dispose, which turns Save and DeleteDataSet into no-ops.
    ''' </summary>
    Private _XMLDBManager As ixnoviaUniversal.xmlDBManager = Nothing
    Private _DataSet As dtsSession = Nothing
    Private _Base As Base = Nothing
    Private _Messenger As ixnoviaUniversal.Messenger = Nothing
    ''' <summary>
    ''' Starts as MandateIDNone and is replaced by the constructor argument; it also names the data
    ''' file and the backup file.
    ''' </summary>
    Private _MandateID As Integer = GlobalConstants.MandateIDNone
    Private _MandateSettings As MandateSettings = Nothing
    Private _AssistancePartnerSettings As AssistancePartnerSettings = Nothing
    Private _Log As Log = Nothing
    ''' <summary>
    ''' Once True, the lazy properties stop creating new objects.
    ''' </summary>
    Private _DisposedValue As Boolean
    Private _EnableProgressForms As Boolean = True
    ''' <summary>
    ''' Filled only after a successful load and version check.
    ''' </summary>
    Private _DataSetFileName As String
#End Region
#End Region

#Region "Session Constructors"
    ''' <summary>
    ''' The order of steps matters: the data set must exist before the manager is built on it, Load
    ''' must finish before the backup and the version check, and any failure is turned into a
    ''' session-level exception after the manager has been disposed.
    ''' </summary>
    Friend Sub New(ByVal parent As Base, ByVal registryPath As String, ByVal mandateID As Integer, ByVal enableProgressForms As Boolean)
        Dim curMandateNo As Integer = 0
        Dim curMandateName As String = ""
        _Base = parent
        _Messenger = _Base.Messenger
        _MandateID = mandateID
        RaiseEvent Initializing()

        Try
            _DataSet = New dtsSession
            DataSet.EnforceConstraints = True
            ' Reads the mandate number and name for error texts; if the mandate ID is not in the
            ' list, the With block fails and the generic catch branch reports it.
            With _Base.DataSet.tabMandateList.FindByMandateID(mandateID)
                curMandateNo = .MandateNo
                curMandateName = .MandateName
            End With
            ' Both files are named after the numeric mandate ID, e.g. ID 7 gives "7.XML" and the
            ' backup "7_SIC.XML".
            Dim dataSetFileName As String = mandateID.ToString & ".XML"
            Dim sicFileName As String = mandateID.ToString & "_SIC.XML"
            ' CreateDataBase is handed to the manager as its fill routine, so a new file is seeded
            ' with default rows for this mandate.
            _XMLDBManager = New ixnoviaUniversal.xmlDBManager(registryPath, _DataSet, dataSetFileName, _Base.DataBaseVersion, _Base.LockFileName, AddressOf CreateDataBase, Nothing)
            With _XMLDBManager
                .LoadWhenLocked = False
                .ThrowExceptionWhenLocked = False
                .EnableProgressForms = enableProgressForms
                .CreateIfDoesntExist = True
                .MinimumShowTime = 1000
            End With
            _XMLDBManager.Load()
            ' Set again after Load so that constraint checks apply to later edits, whatever state
            ' loading left them in.
            _DataSet.EnforceConstraints = True
            ' The backup name is assigned only after a successful Load, so no backup is taken of a
            ' file that failed to open.
            _XMLDBManager.AutoBackupFileName = sicFileName
            _XMLDBManager.AutoBackUp()

            ' A loaded file whose stored version differs from the one the parent expects is
            ' rejected; the ApplicationException falls into the generic catch branch below.
            If DataBaseVersion <> _Base.DataBaseVersion Then
                Throw New ApplicationException("Datenbankversion der Session " & DataBaseVersion.ToString & " weicht von der angeforderen Datenbankversion " & _Base.DataBaseVersion.ToString & " ab.")
            End If
            _DataSetFileName = _XMLDBManager.DataSetFullFileName
            RaiseEvent InitializingComplete()

        Catch ex As Exception
            ' Releases the lock of a file that was loaded before the failure.
            If _XMLDBManager IsNot Nothing Then _XMLDBManager.Dispose()
            RaiseEvent InitializingFailed()
            ' Known manager failures map to specific messages carrying the mandate number and
            ' name; a lock held by someone else becomes MandateLockedException.
            If TypeOf ex Is ixnoviaUniversal.xmlDBManager.DataBaseIsLockedException Then
                Throw New MandateLockedException()
            ElseIf TypeOf ex Is ixnoviaUniversal.xmlDBManager.DataBaseCanNotLockException Then
                Throw New SessionInitFailedException(_Messenger.Message(107).Text(curMandateNo.ToString, curMandateName))
            ElseIf TypeOf ex Is ixnoviaUniversal.xmlDBManager.DataBaseCanNotUnlockException Then
                Throw New SessionInitFailedException(_Messenger.Message(108).Text(curMandateNo.ToString, curMandateName))
            ElseIf TypeOf ex Is ixnoviaUniversal.xmlDBManager.DataBaseCreateException Then
                Throw New SessionInitFailedException(_Messenger.Message(109).Text())
            ElseIf TypeOf ex Is ixnoviaUniversal.xmlDBManager.UserAbortedException Then
                ' A user abort is passed on unchanged so that callers can tell it apart from a
                ' real failure.
                Throw ex
            Else
                ' Anything else, including the version mismatch above, is reported with the
                ' original message and stack trace.
                Throw New SessionInitFailedException(_Messenger.Message(110).Text(ex.Message & vbNewLine & ex.StackTrace))
            End If
        End Try
    End Sub
#End Region

#Region "Session Properties"
    Friend ReadOnly Property Parent() As Base
        Get
            Return _Base
        End Get
    End Property


    ''' <summary>
    ''' Created on first access while the session is alive; after Dispose it returns Nothing,
    ''' because Dispose clears the cached instance and blocks re-creation.
    ''' </summary>
    Friend ReadOnly Property MandateSettings() As MandateSettings
        Get
            If Not _DisposedValue AndAlso _MandateSettings Is Nothing Then _MandateSettings = New MandateSettings(Me)
            Return _MandateSettings
        End Get
    End Property

    Friend ReadOnly Property AssistancePartnerSettings() As AssistancePartnerSettings
        Get
            If Not _DisposedValue AndAlso _AssistancePartnerSettings Is Nothing Then _AssistancePartnerSettings = New AssistancePartnerSettings(Me)
            Return _AssistancePartnerSettings
        End Get
    End Property

    ''' <summary>
    ''' Lazily created like MandateSettings, but Dispose does not clear it, so an instance created
    ''' before disposal is still returned.
    ''' </summary>
    Friend ReadOnly Property Log() As Log
        Get
            If Not _DisposedValue AndAlso _Log Is Nothing Then _Log = New Log(Me)
            Return _Log
        End Get
    End Property


    Friend ReadOnly Property DataSet() As dtsSession
        Get
            Return _DataSet
        End Get
    End Property

    Friend ReadOnly Property DataBaseVersion() As String
        Get
            ' Requires at least one row in tabDataBaseVersion; only the first row's trimmed
            ' "Version" value counts.
            Return _DataSet.tabDataBaseVersion.Rows(0).Item("Version").ToString.Trim
        End Get
    End Property

    Friend ReadOnly Property MandateID() As Integer
        Get
            Return _MandateID
        End Get
    End Property

    ''' <summary>
    ''' The setter also forwards the value to a live manager; Save applies it again before each
    ''' save.
    ''' </summary>
    Friend Property EnableProgressForms() As Boolean
        Get
            Return _EnableProgressForms
        End Get
        Set(ByVal value As Boolean)
            _EnableProgressForms = value
            If _XMLDBManager IsNot Nothing Then _XMLDBManager.EnableProgressForms = _EnableProgressForms
        End Set
    End Property

    ''' <summary>
    ''' Counts rows in the data set's log table, so it reflects entries added through Log.
    ''' </summary>
    Friend ReadOnly Property HasLogEntries() As Boolean
        Get
            Debug.Assert(DataSet.tabLog IsNot Nothing)
            Return (DataSet.tabLog.Rows.Count > 0)
        End Get
    End Property

    Friend ReadOnly Property DataSetFileName() As String
        Get
            Return _DataSetFileName
        End Get
    End Property
#End Region

#Region "Session Methods"
    ''' <summary>
    ''' Runs the whole pipeline for one file and always returns a ConversionResult that names the
    ''' protocol file, even when a stage throws. Each stage sets success to False on an empty result
    ''' or a caught exception and logs a Failure entry, so later stages are skipped.
    ''' </summary>
    Friend Function Convert(ByVal fileInfo As FileInfo) As ConversionResult
        Dim conversionStatus As ConversionStatus = ConversionStatus.Failure
        ' The log is cleared first, so the protocol file holds only the entries of this run.
        Log.Clear()
        Dim protocolFileName As String = Log.GetLogFileName(fileInfo.FileName, MandateSettings.MandateSettingsRow.ProtocolPath)
        Dim success As Boolean = True
        Dim failure As Boolean = False
        ' Marks the current session data as unchanged before the run starts.
        DataSet.AcceptChanges()
        ' The progress form counts from 0 to 5, one step per pipeline stage plus the final step.
        Dim fProgress As frmProgress = New frmProgress("Lese Zahlungsavis", 0, 5, Nothing)
        fProgress.Show()
        Dim statement As Statement = Nothing
        Dim addisonOpenItems As List(Of OPItem) = Nothing
        Dim mapperResult As MappResult = Nothing
        Try
            'Zahlungsvis einlesen
            Try
                fProgress.Message = "Abrechnungsdatei einlesen ..."
                fProgress.ProgressValue = 1
                statement = GetStatement(fileInfo)
                ' A missing statement or a statement without items stops the pipeline.
                If statement Is Nothing OrElse (statement IsNot Nothing AndAlso Not statement.Items.Any) Then success = False
                ' The statement's own number replaces the file's settlement number only when the
                ' file does not require one and the statement number is not blank.
                If success AndAlso (Not fileInfo.SettlementNoRequired) AndAlso statement.Number.Trim.Length > 0 Then fileInfo.SettlementNo = statement.Number
            Catch ex As Exception
                Dim msg As String = "Schwerer Fehler beim Einlesen der Abrechnungsdatei " & vbNewLine & fileInfo.FileName & vbNewLine & ex.Message
                Log.AddLogEntry(ErrorLogLevel.Failure, msg)
                success = False
            End Try

            'OPs aus Addison:Akte abrufen
            If success Then
                ' Open items are fetched only after the statement has been read, because the
                ' payment date and debtor account in fileInfo decide the query.
                Try
                    fProgress.Message = "Offene Posten aus Addison abrufen ..."
                    fProgress.ProgressValue = 2
                    addisonOpenItems = GetOpenItems(fileInfo)
                    If addisonOpenItems Is Nothing OrElse addisonOpenItems.Count = 0 Then success = False
                Catch ex As Exception
                    Dim msg As String = "Schwerer Fehler beim Abrufen der offenen Posten aus Addison:Akte" & vbNewLine & ex.Message
                    Log.AddLogEntry(ErrorLogLevel.Failure, msg)
                    success = False
                End Try
            End If

            'Zahlungen den OPs zuordnen
            If success Then
                Try
                    fProgress.Message = "Zahlungen den offenen Posten zuordnen ..."
                    fProgress.ProgressValue = 3
                    mapperResult = MappStatementToOpenItems(statement, addisonOpenItems, fileInfo.MaxOpenItemDifferenceAmount)
                    ' Matching with no mappings at all counts as failure; otherwise the map rate
                    ' decides whether the user is asked.
                    If mapperResult Is Nothing OrElse mapperResult.Mappings Is Nothing OrElse mapperResult.Mappings.Count = 0 Then success = False
                    If success Then
                        Dim logMsg As String = ""
                        ' success is reset here and set again only on the branches that let the
                        ' run continue.
                        success = False
                        ' Below 98 percent the user must confirm; e.g. a rate of 97.50 shows
                        ' message 330 with "97.50", OK continues (unmatched payments go to the
                        ' clearance account) and any other answer lists the unmatched payments and
                        ' stops.
                        If mapperResult.MapRate < 98 Then
                            logMsg = "Die Zuordnungsquote beträgt nur " & mapperResult.MapRate.ToString("0.00") & "%"
                            ' The progress form is hidden while the message box is open and shown
                            ' again afterwards.
                            fProgress.Visible = False
                            If _Messenger.Message(330).Show(mapperResult.MapRate.ToString("0.00")) = MsgBoxResult.Ok Then
                                logMsg = logMsg & vbNewLine & "Verbuchung wird auf Anwenderwunsch fortgesetzt." & vbNewLine & "Die nicht zugeordneten Zahlungen werden auf das Klärungskonto verbucht."
                                success = True
                            Else
                                AddUnmappedPaymentsToLog(mapperResult)
                                logMsg = logMsg & vbNewLine & "Verbuchung wird auf Anwenderwunsch abgebrochen."
                                failure = True
                            End If
                            ' Both answers leave a Warning, so a confirmed low rate ends as
                            ' SuccessWarnings unless errors are added later.
                            Log.AddLogEntry(ErrorLogLevel.Warning, logMsg)
                            fProgress.Visible = True
                        Else
                            success = True
                            logMsg = "Die Zuordnungsquote beträgt " & mapperResult.MapRate.ToString("0.00") & "%"
                            Log.AddLogEntry(ErrorLogLevel.Information, logMsg)
                        End If
                    End If
                Catch ex As Exception
                    Dim msg As String = "Schwerer Fehler bei der Zuordnung der Zahlungen zu den offenen Posten:" & vbNewLine & ex.Message
                    Log.AddLogEntry(ErrorLogLevel.Failure, msg)
                    success = False
                End Try
            End If

            'Verbuchungssätze erzeugen
            If success Then
                Try
                    fProgress.Message = "Zahlungen buchen ..."
                    fProgress.ProgressValue = 4
                    Dim importRecords As List(Of AccountingRecord) = GetAccountingRecords(mapperResult, fileInfo)
                    ' No records, or a write that reports zero bookings, marks the run as
                    ' unsuccessful.
                    If importRecords Is Nothing OrElse (importRecords IsNot Nothing AndAlso Not importRecords.Any) Then success = False
                    If success Then
                        Dim count As Integer = WriteMTAFile(fileInfo, importRecords)
                        If count = 0 Then success = False
                    End If
                Catch ex As Exception
                    Dim msg As String = "Schwerer Fehler bei der Erzeugung der Zahlungsbuchungen: " & vbNewLine & ex.Message
                    Log.AddLogEntry(ErrorLogLevel.Failure, msg)
                    success = False
                End Try
            End If


            fProgress.Message = "Konvertierung abgeschlossen."
            fProgress.ProgressValue = 5
            ' Leaves the final progress state visible for 1.5 seconds before the form closes.
            System.Threading.Thread.Sleep(1500)
            ' Status is derived in three steps: Success, then SuccessWarnings if any warning was
            ' logged, then Failure if an error was logged or a stage failed.
            conversionStatus = ConversionStatus.Success
            If Log.HasWarnings() Then conversionStatus = ConversionStatus.SuccessWarnings
            ' A user cancellation (failure True) skips the Failure override, so the status then
            ' depends only on the warning check.
            If failure = False AndAlso (Log.HasErrors() Or success = False) Then conversionStatus = ConversionStatus.Failure
        Catch ex As Exception
            conversionStatus = ConversionStatus.Failure
        Finally
            ' Closing the form and writing the protocol may fail without losing the result,
            ' because any exception here is swallowed.
            Try
                If fProgress IsNot Nothing Then fProgress.Close()
                If Log.HasLogEntries Then Log.LogToFile(protocolFileName)
            Catch ex As Exception
            End Try
        End Try
        Return New ConversionResult(conversionStatus, protocolFileName)
    End Function

    ''' <summary>
    ''' Starts from an Unknown file description and takes the AssistancePartnerReader's description
    ''' only when that reader recognises the file as its type.
    ''' </summary>
    Friend Function GetFileInfo(ByVal fullFileName As String) As FileInfo
        Dim fileInfo As FileInfo = New FileInfo(fullFileName)
        fileInfo.FileType = FileTypes.Unknown

        'Test: Zahlungsvawiskopie von AssistancePartner
        Dim apReader As AssistancePartnerReader = New AssistancePartnerReader(Me)
        Dim apInfo As FileInfo = apReader.GetFileInfo(fullFileName)
        If apInfo.FileType = FileTypes.AssistancePartner Then fileInfo = apInfo
        Return fileInfo
    End Function


    ''' <summary>
    ''' Only the AssistancePartner file type is handled; any other type returns Nothing without a
    ''' log entry, which Convert treats as failure.
    ''' </summary>
    Private Function GetStatement(ByVal fileInfo As FileInfo) As Statement
        Dim result As Statement = Nothing
        Select Case fileInfo.FileType
            Case FileTypes.AssistancePartner
                Log.AddLogEntry(ErrorLogLevel.Information, "Zahlungen aus Abrechnungsdatei '" & fileInfo.FileName & "' auslesen." & vbNewLine & "Dateityp: Zahlungsavis 'Assistance Partner'.")
                Dim apReader As AssistancePartnerReader = New AssistancePartnerReader(Me)
                result = apReader.GetStatement(fileInfo.FullFileName)
                If Not result Is Nothing AndAlso result.Items IsNot Nothing AndAlso result.Items.Count > 0 Then
                    Log.AddLogEntry(ErrorLogLevel.Information, result.Items.Count.ToString & " Zahlungen aus Abrechnungsdatei ausgelesen.")
                    ' The real total is the sum of the item amounts; it is stored in fileInfo so
                    ' that WriteMTAFile can later check that everything was booked.
                    Dim realSum As Decimal = result.Items.Sum(Function(i) i.Amount)
                    Dim realDifference As Decimal = realSum - result.TotalAmount
                    fileInfo.RealTotalAmount = realSum
                    ' Compares the real sum with the stated total; e.g. items summing to 1000.00
                    ' against a stated 990.00 give a difference of +10.00.
                    If realDifference <> 0 Then
                        Dim msg As String = "Der Zahlbetrag der Abrechnungsdatei " & result.TotalAmount.ToString(GlobalConstants.AmountFormat) & " EUR weicht von der Summe der Einzelzahlungen " & realSum.ToString(GlobalConstants.AmountFormat) & " EUR ab."
                        ' A positive difference (item sum above the stated total) gets the
                        ' "Unterzahlung" wording and a negative one "Überzahlung"; the amount is
                        ' shown without its sign.
                        If realDifference > 0 Then
                            msg &= vbNewLine & "Die Differenz (Unterzahlung)"
                        Else
                            msg &= vbNewLine & "Die Differenz (Überzahlung)"
                        End If
                        msg &= " beträgt " & Math.Abs(realDifference).ToString(GlobalConstants.AmountFormat) & " EUR."
                        Log.AddLogEntry(ErrorLogLevel.Warning, msg)
                    End If
                Else
                    Log.AddLogEntry(ErrorLogLevel.Failure, "Aus der Abrechnungsdatei konnten keine Zahlungen ausgelesen werden.")
                End If
        End Select
        Return result
    End Function

    ''' <summary>
    ''' Wraps OPMapper.Map with full voucher-number comparison and the file's maximum allowed
    ''' difference, and logs a Failure when nothing was matched.
    ''' </summary>
    Private Function MappStatementToOpenItems(ByVal statement As Statement, ByVal openItems As List(Of OPItem), ByVal maxOpDiffAmount As Decimal) As MappResult
        Dim result As MappResult = Nothing
        Dim mapper As OPMapper = New OPMapper
        result = mapper.Map(statement, openItems, VoucherNoCompareDirection.Complete, maxOpDiffAmount)
        If result Is Nothing OrElse result.Mappings Is Nothing OrElse result.Mappings.Count = 0 Then
            Log.AddLogEntry(ErrorLogLevel.Failure, "Es konnte keine einzige Zahlung aus dem Abrechnugsbericht einem offenen Posten zugeordnet werden!" & vbNewLine & "Prüfen Sie, ob die offenen Posten in die Addison:Akte eingelesen wurden!")
        End If
        Return result
    End Function


    ''' <summary>
    ''' Lists each payment whose mapping has no open item, one padded line per payment, as a single
    ''' Warning entry; nothing is logged when every payment was matched.
    ''' </summary>
    Private Sub AddUnmappedPaymentsToLog(ByVal mappInfo As MappResult)
        Dim unmappedMappings As IEnumerable(Of MapItem) = mappInfo.Mappings.Where(Function(mapping) mapping.OPItems Is Nothing OrElse Not mapping.OPItems.Any)
        Dim unmappedItems As List(Of StatementItem) = unmappedMappings.Select(Function(mapping) mapping.StatementItem).ToList
        If unmappedItems IsNot Nothing AndAlso unmappedItems.Any Then
            Dim logMessage As String = "Zahlungen, zu denen kein offener Posten ermittelt werden konnte:"
            Dim lines As StringBuilder = New StringBuilder
            For Each si As StatementItem In unmappedItems
                ' PadLeft aligns the columns only for values shorter than the width; longer values
                ' are kept whole and shift the line.
                Dim line As String = "Rechnungs-Nr: " & si.OpenItemNumber.PadLeft(8) & " | Rechnungs-Datum: " & si.Date.ToString(GlobalConstants.DateFormat).PadLeft(12) & " | Betrag: " & (si.Amount.ToString(GlobalConstants.AmountFormat) & " EUR").PadLeft(12) & " " & si.Description
                lines.AppendLine(line)
            Next
            logMessage = logMessage & vbNewLine & vbNewLine & lines.ToString
            Log.AddLogEntry(ErrorLogLevel.Warning, logMessage)
        End If
    End Sub


    ''' <summary>
    ''' Adds a closing summary entry; errors take priority over warnings because they are checked
    ''' last and overwrite the message, level and result.
    ''' </summary>
    Private Function CompleteLog(ByVal importFileName As String) As ConversionStatus
        Dim result As ConversionStatus = ConversionStatus.Success
        Dim logLevel As ErrorLogLevel = ErrorLogLevel.Information
        Dim logMessage As String = "Die Datei: " & vbNewLine & importFileName & vbNewLine & "wurde fehlerfrei verbucht." & vbNewLine & "Die erzeugten Datev-Dateien können nun in das Finanzbuchhaltungssystem eingelesen werden."
        If Log.HasWarnings Then
            logMessage = "Die Datei: " & vbNewLine & importFileName & vbNewLine & "wurde mit Einschränkungen verbucht." & vbNewLine & "Bitte beachten Sie die obenstehenden Hinweise und Warnungen!" & vbNewLine & "Die erzeugten Datev-Dateien können nun in das Finanzbuchhaltungssystem eingelesen werden."
            result = ConversionStatus.SuccessWarnings
            logLevel = ErrorLogLevel.Warning
        End If
        If Log.HasErrors Then
            logMessage = "Die Datei: " & vbNewLine & importFileName & vbNewLine & "konnte nicht verbucht werden." & vbNewLine & "Bitte beachten Sie die obenstehenden Warnungen und Fehlerhinweise." & vbNewLine & "Eventuell erzeugte Datev-Dateien dürfen auf keinen Fall in das Finanzbuchhaltungssystem eingelesen werden!"
            result = ConversionStatus.Failure
            logLevel = ErrorLogLevel.Failure
        End If
        Log.AddLogEntry(logLevel, logMessage)
        Return result
    End Function

    ''' <summary>
    ''' Returns consolidated open items for the mandate and logs every step; an empty list means
    ''' failure to the caller. Credentials are decrypted for the connection string and encrypted
    ''' again in Finally, whether or not the query succeeds.
    ''' </summary>
    Private Function GetOpenItems(ByVal fileInfo As FileInfo) As List(Of OPItem)
        Dim opItems As List(Of OPItem) = New List(Of OPItem)
        Try
            Dim success As Boolean = True
            Dim fiscalYears As List(Of BriviVan.dtsEvnenex.tabEvnenexFiscalYearsRow) = New List(Of BriviVan.dtsEvnenex.tabEvnenexFiscalYearsRow)
            Dim openItemRows As List(Of BriviVan.dtsEvnenex.tabEvnenexOpenItemsRow) = New List(Of BriviVan.dtsEvnenex.tabEvnenexOpenItemsRow)
            Dim fyFound As Boolean = False

            Parent.GeneralSettings.DecryptCredentials()
            Dim sqlConnection As SqlClient.SqlConnection = New SqlClient.SqlConnection(Parent.GeneralSettings.GetSQLConnectionString)
            ' The connector is scoped to the mandate number from the session's mandate settings.
            Dim evnenexConnector As BriviVan.EvnenexSQLConnector = New BriviVan.EvnenexSQLConnector(sqlConnection, MandateSettings.MandateSettingsRow.MandateNo)

            Log.AddLogEntry(ErrorLogLevel.Information, "Ermitteln der offenen Posten zu Mandanten-Nr. " & MandateSettings.MandateSettingsRow.MandateNo.ToString)
            Dim evnenexFiscalYears As BriviVan.dtsEvnenex.tabEvnenexFiscalYearsDataTable = evnenexConnector.GetFiscalYears

            If evnenexFiscalYears Is Nothing OrElse evnenexFiscalYears.Rows.Count = 0 Then
                Log.AddLogEntry(ErrorLogLevel.Failure, "Keine Wirtschaftsjahre vorhanden!")
                success = False
            End If

            If success Then
                ' Keeps fiscal years that start no later than the payment year and orders them
                ' newest first; with payment year Y, years starting in Y+1 or later are dropped.
                Dim filteredFY As IEnumerable(Of BriviVan.dtsEvnenex.tabEvnenexFiscalYearsRow) = evnenexFiscalYears.Where(Function(r) r.DateFrom.Year <= fileInfo.PaymentDate.Year)
                Dim filteredFYSorted As List(Of BriviVan.dtsEvnenex.tabEvnenexFiscalYearsRow) = filteredFY.OrderByDescending(Function(r) r.DateFrom).ToList
                If filteredFYSorted Is Nothing OrElse filteredFYSorted.Count = 0 Then
                    Log.AddLogEntry(ErrorLogLevel.Failure, "Keine Wirtschaftsjahre gefunden!")
                    success = False
                End If

                'Zumindest die letzten beiden Jahre bis zum Ende des Wirtschaftsjahres,
                'dem das Wertstellungsdatum der Zahlung entstament, nach offenen Posten durchsuchen.
                If success Then
                    Dim fyCount As Integer = 0
                    ' Takes at most three years from the sorted list; e.g. years starting in Y,
                    ' Y-1, Y-2 and Y-3 give Y, Y-1 and Y-2.
                    For i As Integer = 0 To filteredFYSorted.Count - 1
                        fyCount += 1
                        fiscalYears.Add(filteredFYSorted(i))
                        ' Indexing fiscalYears by i matches filteredFYSorted because exactly one
                        ' row is appended per pass.
                        If fiscalYears(i).DateFrom.Year = fileInfo.PaymentDate.Year Then fyFound = True
                        If fyCount = 3 Then Exit For
                    Next
                End If

                ' Failing here requires a fiscal year that starts in the payment year itself;
                ' older years alone are not enough.
                If success AndAlso Not fyFound Then
                    Log.AddLogEntry(ErrorLogLevel.Failure, "Kein Wirtschaftsjahr passend zum Wertstellungsdatum gefunden!" & vbNewLine & "prüfen Sie, ob ein Jahresvortrag durchgeführt wurde!")
                    success = False
                End If
            End If

            If success Then
                For Each fy As BriviVan.dtsEvnenex.tabEvnenexFiscalYearsRow In fiscalYears
                    Dim openItemTable As BriviVan.dtsEvnenex.tabEvnenexOpenItemsDataTable = Nothing
                    ' A positive debtor account limits the query to that single account (given as
                    ' both the lower and upper bound); zero or less fetches every open item of the
                    ' year.
                    If fileInfo.DebtorAccount > 0 Then
                        openItemTable = evnenexConnector.OPExtractor.GetOPs(fy.WJ_ID, fileInfo.DebtorAccount, fileInfo.DebtorAccount, False, "", "")
                    Else
                        openItemTable = evnenexConnector.OPExtractor.GetOPs(fy.WJ_ID)
                    End If
                    Dim FoundOpenPositions As Integer = 0
                    If openItemTable IsNot Nothing AndAlso openItemTable.Rows.Count > 0 Then FoundOpenPositions = openItemTable.Rows.Count
                    Log.AddLogEntry(ErrorLogLevel.Information, "Abruf der offenen Posten für WJ " & fy.DateFrom.ToString(GlobalConstants.DateFormat) & " - " & fy.DateTo.ToString(GlobalConstants.DateFormat) & " bis " & fileInfo.PaymentDate.ToString(GlobalConstants.DateFormat) & " (Stichtag)" & vbNewLine & "Anzahl der ausgelesenen offenen Posten: " & FoundOpenPositions.ToString)
                    ' Rows from all selected years are collected into one list before grouping.
                    If openItemTable IsNot Nothing AndAlso openItemTable.Rows.Count > 0 Then openItemRows.AddRange(openItemTable.Select(Function(i) i).ToList)
                Next
                ' Logged only as Information here; the Failure entry follows below because the
                ' returned list stays empty.
                If openItemRows.Count = 0 Then
                    Log.AddLogEntry(ErrorLogLevel.Information, "Es konnten keine offenen Posten abgerufen werden!")
                    success = False
                End If
            End If

            If success Then
                ' Groups rows by account, voucher number and voucher date with the time part
                ' dropped, so that bookings for one document are merged.
                Dim openItemGroups = From drOP In openItemRows
                                                     Group By OIAccount = drOP.OIAccount, VoucherNo1 = drOP.VoucherNo1, [Date] = drOP.VoucherDate.Date
                                                     Into grOP = Group

                ' Groups with a blank voucher number are skipped because they cannot be matched by
                ' number.
                Dim openItemPartitionedByVoucherNo = openItemGroups.Where(Function(opGroup) opGroup.VoucherNo1.Trim.Length > 0)


                For Each opGroupByVoucherNo In openItemPartitionedByVoucherNo
                    Dim openItemList As List(Of BriviVan.dtsEvnenex.tabEvnenexOpenItemsRow) = opGroupByVoucherNo.grOP.Select(Function(i) i).ToList
                    ' Sorting by OI_ID makes Last the most recent row of the group.
                    openItemList = openItemList.OrderBy(Function(i) i.OI_ID).ToList
                    Dim sumValueOpenItems As Decimal = openItemList.Where(Function(x) x.Amount > 0).Sum(Function(x) x.Amount)
                    ' A group becomes one open item only if the sum of its positive amounts equals
                    ' the last row's balance; e.g. amounts 100 and 50 with a last balance of 150
                    ' give an item of 150, while a last balance of 120 drops the group.
                    If sumValueOpenItems > 0 AndAlso sumValueOpenItems = openItemList.Last.BalanceAmount Then
                        Dim nop As OPItem = New OPItem(opGroupByVoucherNo.OIAccount, opGroupByVoucherNo.VoucherNo1, opGroupByVoucherNo.Date, sumValueOpenItems)
                        opItems.Add(nop)
                    End If
                Next
            End If
            ' An empty result is reported as a Failure whether it came from an earlier step or
            ' from the consolidation.
            If opItems IsNot Nothing AndAlso Not opItems.Any Then
                Log.AddLogEntry(ErrorLogLevel.Failure, "Keine passenden debitorischen offenen Posten vorhanden!")
            Else
                Dim logMsg As String
                If fileInfo.DebtorAccount > 0 Then
                    logMsg = "Für die Debitoren-Nr.: " & fileInfo.DebtorAccount.ToString & " wurden " & opItems.Count.ToString & " konsolidierte offene Posten (Forderungen) ermittelt."
                Else
                    logMsg = opItems.Count.ToString & " konsolidierte offene Posten ermittelt."
                End If
                Log.AddLogEntry(ErrorLogLevel.Information, logMsg)

            End If

        Catch ex As Exception
            ' A missing mandate number is re-thrown as an ApplicationException naming the mandate;
            ' other exceptions are re-thrown unchanged.
            If TypeOf ex Is BriviVan.EvnenexSQLConnector.MandateNoNotFoundException Then
                Throw New ApplicationException("Mandanten-Nr. " & MandateSettings.MandateSettingsRow.MandateNo.ToString & " in Addison:Akte nicht gefunden!")
            Else
                Throw
            End If
        Finally
            Parent.GeneralSettings.EncryptCredentials()
        End Try

        Return opItems
    End Function


    ''' <summary>
    ''' Turns each mapping into one or two booking records. It throws when a mapping has more than
    ''' one open item, since neither branch handles that case; Convert catches the exception as a
    ''' stage failure.
    ''' </summary>
    Private Function GetAccountingRecords(ByVal mapInfo As MappResult, ByVal fileInfo As FileInfo) As List(Of AccountingRecord)
        Dim accountingRecords As List(Of AccountingRecord) = New List(Of AccountingRecord)
        Dim settlementAccount As Integer = AssistancePartnerSettings.AssistancePartnerSettingsRow.SettlementAccount


        ' Stored in fileInfo because WriteMTAFile uses it to total the settlement account, so this
        ' must run before writing.
        fileInfo.SettlementAccount = settlementAccount
        Dim clearanceAccount As Integer = AssistancePartnerSettings.AssistancePartnerSettingsRow.ClearanceAccount
        Dim discountAccount As Integer = AssistancePartnerSettings.AssistancePartnerSettingsRow.DiscountAccountRegularVAT
        Dim discountAccountBookingKey As Integer = AssistancePartnerSettings.AssistancePartnerSettingsRow.DiscountAccountRegularVATBookingKey

        Dim overPaid As List(Of String) = New List(Of String)
        Dim unmatched As List(Of String) = New List(Of String)
        Dim failed As List(Of String) = New List(Of String)
        Log.AddLogEntry(ErrorLogLevel.Information, "Die Verbuchung erfolgt unter der Abrechnungs-Nr. '" & fileInfo.SettlementNo & "', Buchungsdatum (Wertstellung): " & fileInfo.PaymentDate.ToString(GlobalConstants.DateFormat))

        ' Each mapping has to reach one of the two branches below, or the whole run is aborted.
        For Each curItem As MapItem In mapInfo.Mappings
            Dim mappingSuccess As Boolean = False
            Dim debtorRecord As AccountingRecord = New AccountingRecord
            ' One matched open item: the payment is booked from the settlement account to the
            ' debtor account of that item.
            If curItem.OPItems IsNot Nothing AndAlso curItem.OPItems.Count = 1 Then
                With debtorRecord
                    .Amount = curItem.StatementItem.Amount
                    .Date = fileInfo.PaymentDate
                    .VoucherNo1 = curItem.OPItems(0).DocNumber
                    .VoucherNo2 = fileInfo.SettlementNo
                    .AccountNo = settlementAccount
                    .ContraAccountNo = curItem.OPItems(0).DebtorAccount
                    .BookingText = curItem.StatementItem.Description
                End With
                accountingRecords.Add(debtorRecord)
                ' A difference within the allowed maximum adds a second record between the debtor
                ' account and the discount account with its booking key; the debtor record keeps
                ' the payment amount.
                If curItem.DifferenceAmount <> 0 Then
                    If Not curItem.MaxDiffAmountExceeded Then
                        Dim discountRecord As AccountingRecord = New AccountingRecord
                        With discountRecord
                            .Amount = curItem.DifferenceAmount
                            .Date = fileInfo.PaymentDate
                            .VoucherNo1 = curItem.OPItems(0).DocNumber
                            .VoucherNo2 = fileInfo.SettlementNo
                            .AccountNo = curItem.OPItems(0).DebtorAccount
                            .BookingKeyContraAccount = discountAccountBookingKey
                            .ContraAccountNo = discountAccount
                            .BookingText = curItem.StatementItem.Description
                            ' A negative difference is labelled as overpayment and a positive one
                            ' as discount ("Skonto"); the sign of the amount decides debit or
                            ' credit in WriteMTAFile.
                            If curItem.DifferenceAmount < 0 Then
                                .BookingText = "Überzahlung " & .BookingText
                            Else
                                .BookingText = "Skonto " & .BookingText
                            End If
                        End With
                        accountingRecords.Add(discountRecord)
                    Else
                        ' When the maximum is exceeded, no difference record is made; the case is
                        ' only collected for the log and the item remains partly open.
                        Dim differenceArt As String = "Überzahlung: "
                        If curItem.DifferenceAmount > 0 Then
                            differenceArt = "Unterzahlung: "
                        End If
                        Dim msg As String = "Rechnungs-Nr: " & curItem.OPItems(0).DocNumber.PadLeft(8) & " | Rechnungs-Datum: " & curItem.OPItems(0).DocDate.Date.ToString(GlobalConstants.DateFormat).PadLeft(12) & " | Betrag: " & (curItem.OPItems(0).Balance.ToString(GlobalConstants.AmountFormat) & " EUR").PadLeft(12) & " | Zahlbetrag: " & (curItem.StatementItem.Amount.ToString(GlobalConstants.AmountFormat) & " EUR").PadLeft(12) & " | " & differenceArt & (curItem.DifferenceAmount.ToString(GlobalConstants.AmountFormat) & " EUR").PadLeft(12)
                        overPaid.Add(msg)
                    End If
                End If
                mappingSuccess = True
            End If
            ' No open item: the payment goes from the settlement account to the clearance account,
            ' with the statement's own invoice number as voucher.
            If curItem.OPItems Is Nothing OrElse curItem.OPItems.Count = 0 Then
                With debtorRecord
                    .Amount = curItem.StatementItem.Amount
                    .Date = fileInfo.PaymentDate
                    .VoucherNo1 = curItem.StatementItem.OpenItemNumber
                    .VoucherNo2 = fileInfo.SettlementNo
                    .AccountNo = settlementAccount
                    .ContraAccountNo = clearanceAccount
                    .BookingText = curItem.StatementItem.Description
                    If .BookingText.Trim.Length > 0 Then
                        .BookingText = "Kein OP gefunden: " & .BookingText
                    Else
                        .BookingText = "Kein OP gefunden"
                    End If
                End With
                accountingRecords.Add(debtorRecord)
                mappingSuccess = True
                Dim msg As String = "Rechnungs-Nr: " & curItem.StatementItem.OpenItemNumber.PadLeft(8) & " | Rechnungs-Datum: " & curItem.StatementItem.Date.ToString(GlobalConstants.DateFormat).PadLeft(12) & " | Betrag: " & (curItem.StatementItem.Amount.ToString(GlobalConstants.AmountFormat) & " EUR").PadLeft(12)
                unmatched.Add(msg)
            End If
            If Not mappingSuccess Then
                Throw New ApplicationException("Buchung für Rechnung-Nr. " & curItem.StatementItem.OpenItemNumber & " konnte nicht erzeugt werden!")
            End If
        Next
        ' Unmatched payments are logged as Warning (so the run ends at least with warnings), while
        ' exceeded differences further down are only Information.
        If unmatched.Any Then
            Dim msg As String = "Den folgenden Zahlungen konnte kein OP zugeordnet werden. Die Zahlungen wurden auf das Klärungskonto " & clearanceAccount.ToString & " gebucht." & vbNewLine & "Das Klärungskonto muss in Addison:Akte von Hand bereinigt werden!!!"
            Log.AddLogEntry(ErrorLogLevel.Information, msg)
            Log.AddLogEntry(ErrorLogLevel.Warning, String.Join(vbNewLine, unmatched))
        End If

        If overPaid.Any Then
            Dim msg As String = "Bei folgenden Belegen wurde die maximal zulässige Abweichung von " & fileInfo.MaxOpenItemDifferenceAmount.ToString(GlobalConstants.AmountFormat) & " EUR zwischen OP- und Zahlungsbetrag überschritten:"
            Log.AddLogEntry(ErrorLogLevel.Information, msg)
            Log.AddLogEntry(ErrorLogLevel.Information, String.Join(vbNewLine, overPaid))
        End If

        Return accountingRecords
    End Function

    ''' <summary>
    ''' Builds a booking table from the records, has the MTAWriter write it to the export path,
    ''' renames the output to "Buchung_&lt;source name&gt;.MTA" and checks the settlement-account
    ''' total against the statement. Returns the number of bookings written, or 0 after any error,
    ''' which is logged instead of thrown.
    ''' </summary>
    Private Function WriteMTAFile(ByVal fileInfo As FileInfo, ByVal accountingRecords As List(Of AccountingRecord)) As Integer
        Dim recordsWritten As Integer = 0
        Try
            Dim fileNames As ixnoviaUniversal.Files.SplitFileNameResult = ixnoviaUniversal.Files.SplitFileName(fileInfo.FullFileName)
            Dim mtaFileName As String = "Buchung_" & fileNames.FileNameBody & ".MTA"
            Dim mtaFullFileName As String = IO.Path.Combine(MandateSettings.MandateSettingsRow.ExportPath, mtaFileName)
            Dim clearanceBalance As Decimal = 0
            Dim mtaWriter As BriviVan.MTAWriter = New BriviVan.MTAWriter(MandateSettings.MandateSettingsRow.MandateNo, Nothing)
            Dim bookings As BriviVan.dtsEvnenex.tabBookingsDataTable = New BriviVan.dtsEvnenex.tabBookingsDataTable
            For Each wi As AccountingRecord In accountingRecords
                Dim row As BriviVan.dtsEvnenex.tabBookingsRow = bookings.NewtabBookingsRow
                With row
                    ' Amounts are written unsigned; the sign moves into DebCredSign, "S" for zero
                    ' or positive and "H" for negative.
                    .Amount = Math.Abs(wi.Amount)
                    .Account = wi.AccountNo
                    .BookingKeyContraAccount = wi.BookingKeyContraAccount
                    .ContraAccount = wi.ContraAccountNo
                    .DebCredSign = "S"
                    If wi.Amount < 0 Then
                        .DebCredSign = "H"
                    End If
                    .BookingText = wi.BookingText
                    .Doc1 = wi.VoucherNo2
                    .Doc2 = wi.VoucherNo1
                    .DocDate = wi.Date
                    .CostCenter = 0
                    .CostCircle = 0
                End With
                bookings.AddtabBookingsRow(row)
                ' Each row is accepted right after it is added, so the table holds only unchanged
                ' rows when it is handed to the writer.
                row.AcceptChanges()
                ' Only records touching the settlement account are totalled; debtor and clearance
                ' records do, difference records do not. E.g. payments of 100.00 and 250.50 give a
                ' balance of 350.50.
                If wi.AccountNo = fileInfo.SettlementAccount OrElse wi.ContraAccountNo = fileInfo.SettlementAccount Then
                    If wi.Amount > 0 Then
                        clearanceBalance += Math.Abs(wi.Amount)
                    Else
                        clearanceBalance -= Math.Abs(wi.Amount)
                    End If
                End If
            Next
            ' The month and year come from the first record, and every record carries the same
            ' payment date; the first index needs a non-empty list, which Convert ensures.
            Dim writeResult As BriviVan.MTAWriter.MTAWriteResult = mtaWriter.WriteMTAFiles(MandateSettings.MandateSettingsRow.ExportPath, False, accountingRecords.Item(0).Date.Month, accountingRecords.Item(0).Date.Year, bookings, Nothing, False)
            ' Copies with overwrite to the final name and then deletes the writer's file, so an
            ' earlier export with the same name is replaced.
            IO.File.Copy(writeResult.BookingsMTAFileName, mtaFullFileName, True)
            IO.File.Delete(writeResult.BookingsMTAFileName)
            Dim logLevel As ErrorLogLevel = ErrorLogLevel.Information
            Dim logMessage As String = "Die Buchungsdatei für Addison:Akte wurde im Verzeichnis '" & MandateSettings.MandateSettingsRow.ExportPath & "' bereitgestellt:" & vbNewLine & mtaFileName & vbNewLine & "Es wurden " & writeResult.BookingsWritten.ToString & " Buchungen erzeugt." & vbNewLine & "Der Saldo des Verrechnungskonto beträgt " & clearanceBalance.ToString(GlobalConstants.AmountFormat) & " EUR"
            ' An exact match with the real statement total counts as fully booked; any gap is
            ' logged as a Failure, which makes Convert report Failure.
            If fileInfo.RealTotalAmount = clearanceBalance Then
                logMessage = logMessage & vbNewLine & "Das Zahlungsavis wurde vollständig verbucht."
            Else
                logMessage = logMessage & vbNewLine & "Das Zahlungsavis wurde NICHT vollständig verbucht!! Evtl. erzeugte Daten dürfen keinesfalls eingelsen werden!"
                logLevel = ErrorLogLevel.Failure
            End If
            ' Zero bookings replaces the whole message and forces a Failure entry.
            If writeResult.BookingsWritten = 0 Then
                logLevel = ErrorLogLevel.Failure
                logMessage = "Es wurden keine Zahlungsbuchungen für Addison:Akte erzeugt"
            End If
            Log.AddLogEntry(logLevel, logMessage)
            recordsWritten = writeResult.BookingsWritten
        Catch ex As Exception
            Dim msg As String = "Bei der Erzeugung der MTA-Datei für Addison:Akte ist ein unerwarteter Fehler aufgetreten: " & vbNewLine & ex.Message
            Log.AddLogEntry(ErrorLogLevel.Failure, msg)
            recordsWritten = 0
        End Try
        Return recordsWritten
    End Function


    ''' <summary>
    ''' Seeds a new data set: one mandate settings row copied from the parent's mandate list with
    ''' empty paths and mandate number 1, one assistance-partner row with zero accounts and a
    ''' maximum difference of 10, and the required version row.
    ''' </summary>
    Friend Sub CreateDataBase(ByVal dataSetToFill As System.Data.DataSet)
        Dim ds As dtsSession = CType(dataSetToFill, dtsSession)
        Dim bdrMandate As dtsBase.tabMandateListRow = _Base.DataSet.tabMandateList.FindByMandateID(MandateID)
        With ds.tabMandateSettings
            .Clear()
            Dim row As dtsSession.tabMandateSettingsRow = .NewtabMandateSettingsRow
            row.MandateID = bdrMandate.MandateID
            row.MandateName = bdrMandate.MandateName
            row.ExportPath = ""
            row.ImportPath = ""
            row.ProtocolPath = ""
            row.MandateNo = 1
            .AddtabMandateSettingsRow(row)
            ' Rows are accepted so that the seed data counts as unchanged.
            row.AcceptChanges()
        End With
        With ds.tabAssistancePartnerSettings
            Dim row As dtsSession.tabAssistancePartnerSettingsRow = .NewtabAssistancePartnerSettingsRow
            row.ClearanceAccount = 0
            row.DiscountAccountRegularVATBookingKey = 0
            row.DiscountAccountRegularVAT = 0
            row.SettlementAccount = 0
            row.MaxOpenItemDifferenceAmount = 10
            row.DebtorAccount = 0
            .AddtabAssistancePartnerSettingsRow(row)
            row.AcceptChanges()
        End With
        With ds.tabDataBaseVersion
            .Clear()
            ' This version is what the constructor compares against the parent's expected version
            ' after loading.
            .AddtabDataBaseVersionRow(GlobalConstants.RequiredDataBaseVersion)
            .AcceptChanges()
        End With
    End Sub

    ''' <summary>
    ''' Saves only when a manager exists and its file is neither read-only nor deleted; otherwise
    ''' nothing happens and no events are raised.
    ''' </summary>
    Friend Sub Save(ByVal emergency As Boolean)
        Dim canSave As Boolean = True
        If _XMLDBManager Is Nothing Then canSave = False
        If canSave AndAlso _XMLDBManager.IsReadonly Then canSave = False
        If canSave AndAlso _XMLDBManager.IsDeleted Then canSave = False
        ' The session log is cleared before the data set is saved.
        If canSave Then Log.Clear()
        If canSave Then
            RaiseEvent Saving()
            ' Re-applies the current progress-form setting before the save.
            _XMLDBManager.EnableProgressForms = _EnableProgressForms
            _XMLDBManager.Save(emergency)
            RaiseEvent Saved()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same guards as Save. It removes the backup file first, then deletes, closes and
    ''' disposes the manager, which leaves the session without a data file.
    ''' </summary>
    Friend Sub DeleteDataSet()
        Dim canSave As Boolean = True
        If _XMLDBManager Is Nothing Then canSave = False
        If canSave AndAlso _XMLDBManager.IsReadonly Then canSave = False
        If canSave AndAlso _XMLDBManager.IsDeleted Then canSave = False
        If canSave Then
            Dim fileName As String = IO.Path.Combine(_XMLDBManager.DataPath, MandateID.ToString & "_SIC.XML")
            If IO.File.Exists(fileName) Then System.IO.File.Delete(fileName)
            With _XMLDBManager
                .Delete()
                .Close()
                .Dispose()
            End With
            ' With the manager gone, later Save and DeleteDataSet calls do nothing.
            _XMLDBManager = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Only the Convert level validates anything; any other level returns an empty result with
    ''' MessageIDNone.
    ''' </summary>
    Friend Function Validate(ByVal level As ValidationLevels) As Base.ValidateResult
        Dim result As Base.ValidateResult = New Base.ValidateResult
        result.MessageID = GlobalConstants.MessageIDNone
        result.InvalidFieldName = ""
        result.LogicObject = Nothing
        ' Mandate settings are checked first, and assistance-partner settings only if the first
        ' check found nothing, so at most one message is returned.
        If level = ValidationLevels.Convert Then
            result = MandateSettings.Validate(level)
            If result.MessageID = GlobalConstants.MessageIDNone Then result = AssistancePartnerSettings.Validate(level)
        End If
        Return result
    End Function

    ''' <summary>
    ''' Lets other objects trigger MandateSettingsChanged, since they cannot raise this class's
    ''' event themselves.
    ''' </summary>
    Friend Sub OnMandateSettingsChanged(ByVal newMandateNo As Integer, ByVal newMandateName As String)
        RaiseEvent MandateSettingsChanged(newMandateNo, newMandateName)
    End Sub

    ''' <summary>
    ''' Managed clean-up runs only once and only when called from Dispose(); the flag is set in
    ''' every case, so the lazy properties stop creating objects afterwards.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not _DisposedValue Then
            If disposing Then
                If _MandateSettings IsNot Nothing Then
                    _MandateSettings = Nothing
                End If
                If _XMLDBManager IsNot Nothing Then
                    _XMLDBManager.Dispose()
                    _XMLDBManager = Nothing
                End If
            End If
        End If
        _DisposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Diesen Code nicht ändern: Die Bereinigungsmethode in den obigen Bereinigungscode einfügen.
        Dispose(True)
        ' No finalizer needs to run after an explicit Dispose.
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
