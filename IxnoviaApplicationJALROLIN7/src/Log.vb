' Keeps processing messages as rows of the session dataset's tabLog table, reports whether errors
' or warnings were logged, and writes all rows to a Windows-1252 text file. GetLogFileName builds
' a path that LogToFile writes to and then returns. The instance keeps no entries of its own, only
' references taken from the constructor's session.
Imports System.Text

Friend Class Log

    Private _Base As Base
    Private _Session As Session
    Private _Parent As Session

    ''' <summary>
    ''' Session and Parent refer to the same object, and Base comes from session.Parent, so session
    ''' must not be Nothing.
    ''' </summary>
    Friend Sub New(session As Session)
        _Parent = session
        _Session = session
        _Base = session.Parent
    End Sub

    Private ReadOnly Property Base As Base
        Get
            Return _Base
        End Get
    End Property

    Private ReadOnly Property Session As Session
        Get
            Return _Session
        End Get
    End Property

    Friend ReadOnly Property Parent As Session
        Get
            Return _Parent
        End Get
    End Property

    Friend Function HasLogEntries() As Boolean
        If Me.Session.DataSet.tabLog.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Friend Function HasErrors() As Boolean
        If (From e In Me.Session.DataSet.tabLog
            Where e.ErrorLevel = ErrorLogLevel.Err).Any Then
            Return True
        Else
            Return False
        End If
    End Function

    Friend Function HasWarnings() As Boolean
        If (From e In Me.Session.DataSet.tabLog
            Where e.ErrorLevel = ErrorLogLevel.Warning).Any Then
            Return True
        Else
            Return False
        End If
    End Function

    Friend Function HasInfosOnly() As Boolean
        Dim flag As Boolean = False
        ' True when no row has level Warning or Err, which includes an empty log; rows of any
        ' other level count as information.
        If (From e In Me.Session.DataSet.tabLog Where e.ErrorLevel = ErrorLogLevel.Warning OrElse e.ErrorLevel = ErrorLogLevel.Err).ToList.Count = 0 Then
            flag = True
        End If
        Return flag
    End Function

    Friend Sub AcceptChanges()
        Me.Session.DataSet.tabLog.AcceptChanges()
    End Sub

    Friend Sub Clear()
        With Me.Session.DataSet.tabLog
            .AcceptChanges()
            .Clear()
        End With
    End Sub

    Friend Sub AddLogEntry(level As ErrorLogLevel, message As String)

        Dim row As dtsSession.tabLogRow = Me.Session.DataSet.tabLog.AddtabLogRow(level, message)
        ' Accepting the new row at once sets its RowState to Unchanged instead of Added.
        row.AcceptChanges()


    End Sub

    Friend Function GetNumberListForLog(numberList As List(Of Integer)) As String
        Dim rows As New List(Of String)
        ' Each number is right-aligned to the digit count of the largest, and 60 \ that width
        ' numbers go on a line: a largest value of 1234 gives width 4 and 15 per line. An empty
        ' list makes Max throw.
        Dim maxNumber As Integer = numberList.Max
        Dim paddingSize As Integer = maxNumber.ToString.Length
        Dim maxPerLine As Integer = 60 \ paddingSize
        Dim lineList As New List(Of String)
        For Each nr In numberList
            If lineList.Count = maxPerLine Then
                rows.Add(String.Join(", ", lineList))
                lineList.Clear()
            End If
            lineList.Add(nr.ToString.PadLeft(paddingSize))
        Next
        'Last number list 
        If lineList.Count > 0 Then
            ' Only the last line is trimmed, which strips the padding before its first number, so
            ' 5 and 123 give "5, 123" rather than "  5, 123".
            rows.Add(String.Join(", ", lineList).Trim)
        End If


        Return String.Join(vbNewLine, rows)

    End Function

    Friend Function LogToFile(LogFullFileName As String) As String
        Dim swFile As IO.StreamWriter = Nothing
        Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(1252)

        ' An existing file is deleted even when the log is empty, so then no file remains, yet the
        ' path is still returned.
        If IO.File.Exists(LogFullFileName) Then
            IO.File.Delete(LogFullFileName)
        End If


        If Me.Session.DataSet.tabLog.Count > 0 Then
            Try
                If IO.File.Exists(LogFullFileName) Then
                    IO.File.Delete(LogFullFileName)
                End If

                swFile = New IO.StreamWriter(LogFullFileName, False, enc)

                swFile.WriteLine("-----------------------------------------------------------------------------------------------------------------------------")
                swFile.WriteLine("Verarbeitungprotokoll JALROLIN_7 vom " & Format(Now(), "dd.MM.yyy HH:mm:ss"))
                swFile.WriteLine("-----------------------------------------------------------------------------------------------------------------------------")
                swFile.WriteLine()
                swFile.WriteLine()

                For Each logRow As dtsSession.tabLogRow In Me.Session.DataSet.tabLog
                    ' Entries are split only on CR LF pairs, and each part becomes its own output
                    ' line.
                    Dim lines() As String = logRow.LogEntry.Split(New String() {vbCrLf}, StringSplitOptions.None)
                    For i As Integer = 0 To lines.Length - 1
                        ' Continuation lines start with 15 spaces so their text lines up under the
                        ' first line, whose level label is padded to the same 15 columns; a level
                        ' outside the three cases keeps the spaces.
                        Dim lineLogLevel As String = Space(15)
                        If i = 0 Then
                            Select Case logRow.ErrorLevel
                                Case ErrorLogLevel.Info
                                    lineLogLevel = "Information"
                                Case ErrorLogLevel.Warning
                                    lineLogLevel = "Warnung"
                                Case ErrorLogLevel.Err
                                    lineLogLevel = "Fehler"
                            End Select
                            lineLogLevel = lineLogLevel.PadRight(15)
                        End If
                        Dim line As String = lineLogLevel & lines(i)

                        swFile.WriteLine(line)
                    Next
                    swFile.WriteLine()
                Next

                swFile.Close()
                swFile.Dispose()

            Catch ex As Exception
                ' The writer is closed before the exception goes on to the caller, so the file is
                ' not left open.
                If swFile IsNot Nothing Then
                    swFile.Close()
                    swFile.Dispose()
                End If
                Throw ex
            End Try
        End If

        Return LogFullFileName
    End Function

    Friend Function GetLogFileName(importFileName As String, protocolPath As String) As String

        ' The name is "Protokoll_" plus the FileNameBody returned by
        ' ixnoviaUniversal.Files.SplitFileName, with a .txt extension, placed in protocolPath.
        Dim fileName As String = "Protokoll" & "_" & ixnoviaUniversal.Files.SplitFileName(importFileName).FileNameBody & ".txt"
        Dim fullFilename As String = IO.Path.Combine(protocolPath, fileName)

        Return fullFilename
    End Function

End Class
