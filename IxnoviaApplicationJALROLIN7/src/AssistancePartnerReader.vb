Option Compare Text
Option Explicit On
Option Strict On


Imports System.Text
Imports ixnoviaUniversal

Friend Class AssistancePartnerReader
    Private _Session As Session
    Private _AssistancePartnerSettings As AssistancePartnerSettings

    Friend Sub New(ByVal session As Session)
        _Session = session
        _AssistancePartnerSettings = session.AssistancePartnerSettings
    End Sub

    Private ReadOnly Property Session() As Session
        Get
            Return _Session
        End Get
    End Property

    Private ReadOnly Property AssistancePartnerSettings() As AssistancePartnerSettings
        Get
            Return _AssistancePartnerSettings
        End Get
    End Property


    ''' <summary>
    ''' Erzeugt eine Instanz von FileInfo.
    ''' </summary>
    ''' <param name="fullFileName">Name der Datei, inkl. Pfad</param>
    ''' <returns>FileInfo</returns>
    Friend Function GetFileInfo(fullFileName As String) As FileInfo
        ' Starts as Unknown. Only a parsed statement with at least one item turns it into an
        ' assistance partner file.
        Dim fileInfo As New FileInfo(fullFileName)
        fileInfo.FileType = FileTypes.Unknown
        Try
            ' The probe reads at most 10 lines and never raises the parse error. Exceptions here
            ' come from opening or reading the file.
            Dim statement As Statement = GetStatement(fullFileName, True)
            If statement Is Nothing OrElse statement.Items.Count < 1 Then
            Else 'Datei ist ein Kontoauszug und enthält mind. eine Buchung
                With fileInfo
                    .FileType = FileTypes.AssistancePartner
                    .FileStatus = FileStatus.OK
                    .MaxOpenItemDifferenceAmount = Me.Session.AssistancePartnerSettings.AssistancePartnerSettingsRow.MaxOpenItemDifferenceAmount
                    .SettlementNoRequired = False
                    If statement.Number.Trim.Length = 0 Then
                        .SettlementNoRequired = True
                    End If
                    .DebtorAccount = Me.Session.AssistancePartnerSettings.AssistancePartnerSettingsRow.DebtorAccount
                End With
            End If
        Catch ex As Exception
            ' Any exception leaves the type Unknown and only sets this message.
            fileInfo.ErrorMessage = "Kein Assistance-Partner Zahlungsavis"
        End Try
        Return fileInfo
    End Function


    ''' <summary>
    ''' Kontoauszug ab ausgelesen und wird als Statement-Intanz zurückgegeben.
    ''' </summary>
    ''' <param name="fullfilename">Name der CSV Datei, inkl. Pfad</param>
    ''' <remarks></remarks>
    Friend Function GetStatement(ByVal fullfilename As String) As Statement
        Return GetStatement(fullfilename, False)
    End Function

    ''' <summary>
    ''' Kontoauszug ab ausgelesen und wird als Statement-Intanz zurückgegeben.
    ''' </summary>
    ''' <param name="fullfilename">Name der CSV Datei, inkl. Pfad</param>
    ''' <remarks></remarks>
    Private Function GetStatement(ByVal fullfilename As String, fileInfoOnly As Boolean) As Statement
        ' fileInfoOnly limits reading to the first 10 lines and suppresses the final parse error.
        Dim statement As New Statement(fullfilename)
        Dim lineNumber As Integer
        Dim isDataInvalid As Boolean = True
        Dim headerFailed As Boolean = False

        Dim myStream As IO.StreamReader = Nothing
        Try
            myStream = New IO.StreamReader(fullfilename, System.Text.Encoding.UTF8)
            Dim ar As List(Of String)
            Do While Not myStream.EndOfStream
                ' isDataInvalid is True while a check has failed, and each passed check sets it back
                ' to False. It is reset for every line.
                isDataInvalid = False
                Dim lineData As String = myStream.ReadLine()
                lineNumber += 1
                If lineNumber = 1 Then
                    'Header
                    Dim newStatementNumber As Long = 0
                    Dim newStatementDate As Date
                    Dim newTotalAmount As Decimal = Nothing
                    'Nur eine Zeile
                    ar = lineData.Split(New String() {";"}, StringSplitOptions.None).ToList 'Für eine txt-Datei einsetzen
                    ' The header needs at least 8 fields. Only fields 2 (number), 3 (date) and 4
                    ' (total) are used.
                    If ar.Count <= 7 Then
                        isDataInvalid = True
                    Else
                        isDataInvalid = True
                        'Rechnungsnummer
                        Dim input As String = ar(2).Trim
                        If input.Length > 0 Then
                            ' A number in scientific notation, such as 1.2E+11, fails the header.
                            If input.Contains("E+") Then
                                'Umformatieren mit CSV Text Import Wizard auf Text
                            Else
                                If Long.TryParse(input, newStatementNumber) Then
                                    ' The number must be greater than zero. It is stored at once,
                                    ' so it stays set even when the date or total fails.
                                    If newStatementNumber > 0L Then
                                        isDataInvalid = False
                                        statement.Number = newStatementNumber.ToString
                                    End If
                                End If
                            End If
                        End If
                        'Kontoauszug Datum
                        If isDataInvalid = False Then
                            isDataInvalid = True
                            If Date.TryParse(ar(3), newStatementDate) Then
                                If newStatementDate >= Convert.ToDateTime("01.01.2023") Then 'Payment field is updated for payments after 01.2023
                                    isDataInvalid = False
                                End If
                            End If
                        End If
                        'Gesamtbetrag
                        If isDataInvalid = False Then
                            isDataInvalid = True
                            ' The total is parsed with the current culture and must be nonzero.
                            ' Negative totals pass.
                            If Decimal.TryParse(ar(4), newTotalAmount) Then
                                If newTotalAmount <> 0D Then
                                    isDataInvalid = False
                                End If
                            End If
                        End If
                    End If
                    ' Date and total are taken only when all three header checks pass. A failed
                    ' header does not stop reading; a failed date or total after a valid number
                    ' fails a full read at its end.
                    headerFailed = isDataInvalid AndAlso newStatementNumber > 0
                    If isDataInvalid = False Then
                        statement.Number = newStatementNumber.ToString
                        statement.Date = newStatementDate
                        statement.TotalAmount = newTotalAmount
                    End If
                End If
                If lineNumber >= 2 Then
                    ' StringSplitOptions.None keeps empty fields so positions stay fixed. For
                    ' example, "1;;5" gives three fields.
                    ar = lineData.Split(New String() {";"}, StringSplitOptions.None).ToList 'Für eine txt-Datei einsetzen

                    Dim newItemOpenItemNumber As Integer = 0
                    Dim newItemAmount As Decimal = Nothing
                    Dim newItemDescription As String = ""
                    Dim newItemDate As Date
                    ' Lines with fewer than 8 fields, or with another record type in field 0, are
                    ' skipped without error.
                    If ar.Count < 8 Then
                    ElseIf ar(0) <> "1" Then
                    Else
                        isDataInvalid = True
                        'Item offener Posten nr.
                        If Integer.TryParse(ar(1), newItemOpenItemNumber) Then
                            If newItemOpenItemNumber > 0 Then
                                isDataInvalid = False
                            End If
                        End If
                        'Item amount
                        If isDataInvalid = False Then
                            isDataInvalid = True
                            ' The amount must be strictly positive. Zero or a negative amount
                            ' fails the line.
                            If Decimal.TryParse(ar(2), newItemAmount) Then
                                If newItemAmount > 0D Then
                                    isDataInvalid = False
                                End If
                            End If
                        End If
                        If isDataInvalid = False Then
                            ' The description is taken unchecked and may be empty.
                            newItemDescription = ar(4)
                        End If
                        If isDataInvalid = False Then
                            isDataInvalid = True
                            If Date.TryParse(ar(7), newItemDate) Then
                                ' Nothing for a Date is Date.MinValue, so only a parsed minimum
                                ' date fails here.
                                If newItemDate <> Nothing Then
                                    isDataInvalid = False
                                End If
                            End If
                        End If


                        ' The first failing item line ends reading. Items added before it are
                        ' kept.
                        If isDataInvalid Then
                            Exit Do
                        End If
                        Dim newItem As New StatementItem(statement)
                        newItem.Amount = newItemAmount
                        newItem.OpenItemNumber = newItemOpenItemNumber.ToString
                        newItem.Date = newItemDate
                        newItem.Type = StatementItemAmountTypes.OpenItemAmount
                        newItem.Description = newItemDescription
                        statement.Items.Add(newItem)
                    End If
                End If
                ' The probe stops after 10 lines: the header plus at most 9 items.
                If fileInfoOnly And lineNumber >= 10 Then
                    Exit Do
                End If
            Loop
            ' Only a full read throws, naming the header line or the line where reading stopped. In
            ' probe mode the partial statement is returned.
            If fileInfoOnly = False Then
                If isDataInvalid Or headerFailed Then
                    Throw New ApplicationException("Fehler beim Auslesen der Assistance-Partner CSV -Datei, Zeile:  " & If(headerFailed, 1, lineNumber).ToString)
                End If
            End If
        Catch ex As Exception
            Throw
        Finally
            ' Closes the reader on every path, including the rethrow.
            If myStream Is Nothing Then
            Else
                myStream.Close()
                myStream.Dispose()
            End If
        End Try
        Return statement
    End Function

End Class
