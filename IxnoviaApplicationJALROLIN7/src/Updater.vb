' Migrates an XML-stored dataset and its per-mandate session files from schema version "x" to "y",
' guarded by a backup of the data folder. Update reads the main dataset, deletes leftover _SIC
' files, copies every top-level file of DataPath into a BackUp_ folder, and then runs
' Update_x_To_y when the current version matches. That step copies each session file to a _SIC
' file before changing its version row, and puts the copies back if any session fails. On success
' the main dataset is written and the backup folder removed; on an exception inside the Try the
' backup is restored and the exception rethrown. Option Compare Text makes the = and <> version
' checks case-insensitive.
Option Compare Text
Imports System.IO
Friend Class Updater
    Private _Converter As Base = Nothing
    Private _FromVersion As String = ""
    Private _RequiredVersion As String = ""
    Friend Sub New(ByVal converter As Base)
        _Converter = converter
    End Sub

    ''' <summary>
    ''' Compares both names upper-cased, so "mandateid" matches "MandateID"; a table with no columns
    ''' yields False.
    ''' </summary>
    Private Function ColumnExists(ByVal table As DataTable, ByVal columnName As String) As Boolean
        Dim found As Boolean = False
        columnName = columnName.ToUpper
        For Each column As DataColumn In table.Columns
            If column.ColumnName.ToUpper = columnName Then
                found = True
                Exit For
            End If
        Next
        Return found
    End Function

    ''' <summary>
    ''' Tables(tableName) yields no table for an unknown name, so reading Rows throws and the Catch
    ''' turns that, or any other exception, into False.
    ''' </summary>
    Private Function TableExists(ByVal dataSet As DataSet, ByVal tableName As String) As Boolean
        Dim exists As Boolean = True
        Try
            Dim cnt As Integer = dataSet.Tables(tableName).Rows.Count
        Catch ex As Exception
            exists = False
        End Try
        Return exists
    End Function
    ''' <summary>
    ''' Runs before BackupData and the session copies, so stale _SIC files are neither backed up nor
    ''' left to make the non-overwriting File.Copy in Update_x_To_y throw.
    ''' </summary>
    Private Sub CleanDataPath(ByVal dataPath As String)
        Dim files() As String = Directory.GetFiles(dataPath)
        If files IsNot Nothing AndAlso files.Length > 0 Then
            For Each fileName As String In files
                ' Deletes any top-level file whose name contains _SIC in any case, not only
                ' session copies; the folder's own path does not count.
                If Path.GetFileName(fileName).ToUpper.Contains("_SIC") Then
                    File.Delete(fileName)
                End If
            Next
        End If
    End Sub
    Friend Function Update(ByVal dataSetFileName As String _
                           , ByVal currentDataBaseVersion As String _
                           , ByVal requiredDataBaseVersion As String) As Boolean
        Dim schemaUpdated As Boolean = False
        Dim isOK As Boolean = True
        Dim tempDataSet As DataSet = Nothing
        Dim backupDirectoryName As String = ""
        Dim oldVersion As String = ""
        Dim dataBackedUp As Boolean = False
        ' BackupData builds its folder name from these fields, so they must be set before it runs.
        _FromVersion = currentDataBaseVersion
        _RequiredVersion = requiredDataBaseVersion
        If isOK Then
            tempDataSet = New DataSet
            tempDataSet.ReadXml(dataSetFileName)
        End If
        CleanDataPath(_Converter.DataPath)
        Try
            If isOK Then
                backupDirectoryName = BackupData()
                ' Set only after BackupData returns, so a failure during the copy does not trigger
                ' a restore.
                dataBackedUp = True
            End If
            ' For example, current "X" and required "y" match here, the step runs, the version
            ' becomes "y" and the check below passes.
            If isOK AndAlso currentDataBaseVersion = "x" Then
                If oldVersion.Length = 0 Then
                    oldVersion = currentDataBaseVersion
                End If
                Update_x_To_y(tempDataSet)
                currentDataBaseVersion = "y"
                schemaUpdated = True
            End If
            ' A version with no step, such as "z", throws here; if current already equals
            ' required, nothing is migrated, the dataset is still rewritten and schemaUpdated
            ' stays False.
            If isOK AndAlso currentDataBaseVersion <> requiredDataBaseVersion Then
                Throw New ApplicationException("Die Datenbank konnte nicht von Version " & currentDataBaseVersion & " auf die Version " & requiredDataBaseVersion & " aktualisiert werden!")
            End If

            If isOK Then
                tempDataSet.AcceptChanges()
                tempDataSet.WriteXml(dataSetFileName)
                tempDataSet.Dispose()
            End If
            If isOK Then ClearBackupData(backupDirectoryName)
        Catch ex As Exception
            If dataBackedUp Then
                RestoreBackupData(backupDirectoryName)
            End If
            Throw ex
        End Try
        Return schemaUpdated
    End Function
    Private Function BackupData() As String
        ' From "1.2" to "1.3" this gives DataPath\BackUp_1_2_1_3.
        Dim backUpDirectoryName As String = _Converter.DataPath & "\BackUp_" & _FromVersion.Replace(".", "_") & "_" & _RequiredVersion.Replace(".", "_")
        If Not Directory.Exists(backUpDirectoryName) Then
            Directory.CreateDirectory(backUpDirectoryName)
        End If
        ' Emptying the folder first keeps files from an earlier run out of a later restore and
        ' lets File.Copy below succeed without overwrite.
        Dim files() As String = Directory.GetFiles(backUpDirectoryName)
        Dim counter As Integer = 0
        While counter < files.Length
            File.Delete(files(counter))
            counter += 1
        End While
        files = Directory.GetFiles(_Converter.DataPath)
        For Each fileName As String In files
            Dim actFile As IO.FileInfo = New IO.FileInfo(fileName)
            Dim backUpFileName As String = backUpDirectoryName & "\" & actFile.Name
            File.Copy(fileName, backUpFileName)
        Next
        Return backUpDirectoryName
    End Function
    Private Sub ClearBackupData(ByVal backUpDirectoryName As String)
        Dim files() As String = Directory.GetFiles(backUpDirectoryName)
        For Each fileName As String In files
            File.Delete(fileName)
        Next
        ' Directory.Delete without the recursive flag needs the folder empty, which the loop above
        ' ensures for files.
        Directory.Delete(backUpDirectoryName)

    End Sub
    ''' <summary>
    ''' Overwrites each data file that has a copy in the backup, then removes the backup; files
    ''' created since the backup are left in place.
    ''' </summary>
    Private Sub RestoreBackupData(ByVal backupDirectoryName As String)
        Dim files() As String = Directory.GetFiles(backupDirectoryName)
        For Each backUpFile As String In files
            Dim actFile As New IO.FileInfo(backUpFile)
            Dim dataBaseFileName As String = _Converter.DataPath + "\" + actFile.Name
            If File.Exists(dataBaseFileName) Then
                File.Delete(dataBaseFileName)
            End If
            File.Copy(backUpFile, dataBaseFileName)
        Next
        ClearBackupData(backupDirectoryName)
    End Sub
    ''' <summary>
    ''' Without tabMandateList only the main version row changes; tabDataBaseVersion must exist with
    ''' at least one row.
    ''' </summary>
    Private Sub Update_x_To_y(ByVal tempDataSet As DataSet)
        If TableExists(tempDataSet, "tabMandateList") Then
            Dim mandateList As DataTable = tempDataSet.Tables("tabMandateList")
            Dim ex As Exception = Nothing
            Dim sicDataFiles As New List(Of String)
            Dim ok As Boolean = True
            For Each row As DataRow In mandateList.Rows
                Dim currentMandate As Integer = CInt(row("MandateID"))
                ' MandateID 17 gives DataPath\17.XML and DataPath\17_SIC.XML.
                Dim sessionFileName As String = currentMandate.ToString.Trim & ".XML"
                Dim sicSessionFileName As String = currentMandate.ToString.Trim & "_SIC.XML"
                sessionFileName = _Converter.DataPath & "\" & sessionFileName
                sicSessionFileName = _Converter.DataPath & "\" & sicSessionFileName
                'Kopieren der Dateien als Sicherungsdateien
                File.Copy(sessionFileName, sicSessionFileName)
                ' Recorded before the Try, so the copy of the mandate that fails is restored as
                ' well.
                sicDataFiles.Add(sicSessionFileName)
                Try
                    Dim sessionDataSet As New DataSet
                    sessionDataSet.ReadXml(sessionFileName)
                    SessionUpdate_x_To_y(sessionDataSet)
                    sessionDataSet.WriteXml(sessionFileName)
                Catch ex2 As Exception
                    ok = False
                    ex = ex2
                    Exit For
                End Try
            Next
            ' All sessions succeeded, so the copies are no longer needed.
            If ok Then
                For Each sicFile As String In sicDataFiles
                    If File.Exists(sicFile) Then File.Delete(sicFile)
                Next
            End If
            If Not ok Then
                For Each sicFile As String In sicDataFiles
                    ' Cuts the last "_SIC", turning 17_SIC.XML back into 17.XML; the target is
                    ' deleted first because File.Move does not overwrite.
                    Dim originalFile As String = sicFile.Remove(sicFile.LastIndexOf("_SIC"), 4)
                    If File.Exists(originalFile) Then File.Delete(originalFile)
                    File.Move(sicFile, originalFile)
                Next
                Throw ex
            End If
        End If
        Dim dbVersion As DataTable = tempDataSet.Tables("tabDataBaseVersion")
        ' Only the first row carries the version.
        dbVersion.Rows(0).Item("Version") = "y"
        dbVersion.AcceptChanges()
        tempDataSet.AcceptChanges()

    End Sub
    ''' <summary>
    ''' Changes only the version row in memory; the caller writes the dataset back to its file.
    ''' </summary>
    Private Sub SessionUpdate_x_To_y(ByVal sessionDataSet As DataSet)
        Dim dbVersion As DataTable = sessionDataSet.Tables("tabDataBaseVersion")
        dbVersion.Rows(0).Item("Version") = "y"
        dbVersion.AcceptChanges()
        sessionDataSet.AcceptChanges()
    End Sub
End Class
