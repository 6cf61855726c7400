' Replacement for the maker's library ixnoviaUniversal: keeps a typed DataSet in an XML file of
' the data folder, with a lock file that records which process holds which data file.
Imports System.IO
Imports System.Xml.Linq
Imports Microsoft.Win32

Namespace ixnoviaUniversal

    Public Class xmlDBManager
        Implements IDisposable

        Public Delegate Sub ExternalDBCreate(dataSet As DataSet)
        Public Delegate Function ExternalDBUpdater(fileName As String, currentVersion As String, requiredVersion As String) As Boolean

        Public Class DataBaseIsLockedException
            Inherits ApplicationException
            Public Sub New(message As String)
                MyBase.New(message)
            End Sub
        End Class
        Public Class DataBaseCanNotLockException
            Inherits ApplicationException
            Public Sub New(message As String, inner As Exception)
                MyBase.New(message, inner)
            End Sub
        End Class
        Public Class DataBaseCanNotUnlockException
            Inherits ApplicationException
            Public Sub New(message As String, inner As Exception)
                MyBase.New(message, inner)
            End Sub
        End Class
        Public Class DataBaseUpdateException
            Inherits ApplicationException
            Public Sub New(message As String, inner As Exception)
                MyBase.New(message, inner)
            End Sub
        End Class
        Public Class DataBaseCreateException
            Inherits ApplicationException
            Public Sub New(message As String, inner As Exception)
                MyBase.New(message, inner)
            End Sub
        End Class
        Public Class UserAbortedException
            Inherits ApplicationException
        End Class

        ''' <summary>
        ''' The registry value under HKCU\registryPath that names the data folder.
        ''' </summary>
        Public Const DataPathValueName As String = "DataPath"

        Private ReadOnly _DataSet As DataSet
        Private ReadOnly _FileName As String
        Private ReadOnly _Version As String
        Private ReadOnly _LockFileName As String
        Private ReadOnly _Create As ExternalDBCreate
        Private ReadOnly _Updater As ExternalDBUpdater
        Private _HoldsLock As Boolean = False

        Public Sub New(registryPath As String, dataSet As DataSet, fileName As String, version As String, lockFileName As String,
                       createCallback As ExternalDBCreate, updaterCallback As ExternalDBUpdater)
            _DataSet = dataSet
            _FileName = fileName
            _Version = version
            _LockFileName = lockFileName
            _Create = createCallback
            _Updater = updaterCallback
            DataPath = GetDataPath(registryPath)
            Directory.CreateDirectory(DataPath)
        End Sub

        ''' <summary>
        ''' The folder from the registry value, else one under the user's application-data folder.
        ''' </summary>
        Private Shared Function GetDataPath(registryPath As String) As String
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(registryPath)
                Dim value As Object = If(key Is Nothing, Nothing, key.GetValue(DataPathValueName))
                If value IsNot Nothing AndAlso value.ToString.Trim.Length > 0 Then Return value.ToString.Trim
            End Using
            Dim parts As IEnumerable(Of String) = registryPath.Split("\"c).Where(Function(p) p.Length > 0 AndAlso Not p.Equals("Software", StringComparison.OrdinalIgnoreCase))
            Return Path.Combine({Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)}.Concat(parts).ToArray)
        End Function

        Public ReadOnly Property DataPath As String
        Public ReadOnly Property DataBaseCreated As Boolean
        Public ReadOnly Property IsReadonly As Boolean
        Public ReadOnly Property IsDeleted As Boolean
        Public Property LoadWhenLocked As Boolean = True
        Public Property ThrowExceptionWhenLocked As Boolean = True
        Public Property EnableProgressForms As Boolean = True
        Public Property CreateIfDoesntExist As Boolean = True
        Public Property MinimumShowTime As Integer = 0
        Public Property AutoBackupFileName As String = ""

        Public ReadOnly Property DataSetFullFileName As String
            Get
                Return Path.Combine(DataPath, _FileName)
            End Get
        End Property

        Private ReadOnly Property LockFullFileName As String
            Get
                Return Path.Combine(DataPath, _LockFileName)
            End Get
        End Property

        ''' <summary>
        ''' Loads the file: a missing one is created by the create callback, one of another
        ''' version goes through the updater callback first. A file that another running process
        ''' holds is refused, or opened read-only when LoadWhenLocked is set.
        ''' </summary>
        Public Sub Load()
            If IsLockedByOther() Then
                If Not LoadWhenLocked Then Throw New DataBaseIsLockedException(DataSetFullFileName & " wird von einem anderen Prozess verwendet.")
                _IsReadonly = True
            End If

            If Not File.Exists(DataSetFullFileName) Then
                If Not CreateIfDoesntExist OrElse _Create Is Nothing Then Throw New DataBaseCreateException(DataSetFullFileName & " fehlt.", Nothing)
                Try
                    _DataSet.Clear()
                    _Create(_DataSet)
                    _DataSet.WriteXml(DataSetFullFileName)
                Catch ex As Exception
                    Throw New DataBaseCreateException(ex.Message, ex)
                End Try
                _DataBaseCreated = True
            Else
                Dim fileVersion As String = ReadVersion()
                If fileVersion <> _Version Then
                    Try
                        If _Updater Is Nothing OrElse Not _Updater(DataSetFullFileName, fileVersion, _Version) Then
                            Throw New ApplicationException("Version " & fileVersion & " statt " & _Version)
                        End If
                    Catch ex As Exception
                        Throw New DataBaseUpdateException(ex.Message, ex)
                    End Try
                End If
                _DataSet.Clear()
                _DataSet.ReadXml(DataSetFullFileName)
                _DataSet.AcceptChanges()
            End If

            If Not _IsReadonly Then
                Try
                    SetLock(True)
                Catch ex As Exception
                    Throw New DataBaseCanNotLockException(ex.Message, ex)
                End Try
            End If
        End Sub

        Private Function ReadVersion() As String
            Using plain As New DataSet
                plain.ReadXml(DataSetFullFileName)
                Dim table As DataTable = plain.Tables("tabDataBaseVersion")
                If table Is Nothing OrElse table.Rows.Count = 0 Then Return ""
                Return table.Rows(0).Item("Version").ToString.Trim
            End Using
        End Function

        Public Sub Save(emergency As Boolean)
            If IsReadonly OrElse IsDeleted Then Exit Sub
            _DataSet.WriteXml(DataSetFullFileName)
        End Sub

        ''' <summary>
        ''' Copies the data file to AutoBackupFileName in the data folder.
        ''' </summary>
        Public Sub AutoBackUp()
            If AutoBackupFileName.Length = 0 OrElse Not File.Exists(DataSetFullFileName) Then Exit Sub
            File.Copy(DataSetFullFileName, Path.Combine(DataPath, AutoBackupFileName), True)
        End Sub

        Public Sub Delete()
            If File.Exists(DataSetFullFileName) Then File.Delete(DataSetFullFileName)
            _IsDeleted = True
        End Sub

        Public Sub Close()
            If _HoldsLock Then
                Try
                    SetLock(False)
                Catch ex As Exception
                    Throw New DataBaseCanNotUnlockException(ex.Message, ex)
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Drops every lock entry.
        ''' </summary>
        Public Sub UnlockAll()
            If File.Exists(LockFullFileName) Then File.Delete(LockFullFileName)
            _HoldsLock = False
        End Sub

#Region "Lock file"
        ' <Locks><Lock File="name" ProcessId="n" /></Locks>

        Private Function ReadLocks() As XDocument
            If File.Exists(LockFullFileName) Then Return XDocument.Load(LockFullFileName)
            Return New XDocument(New XElement("Locks"))
        End Function

        Private Function EntriesOfFile(doc As XDocument) As IEnumerable(Of XElement)
            Return doc.Root.Elements("Lock").Where(Function(e) String.Equals(CStr(e.Attribute("File")), _FileName, StringComparison.OrdinalIgnoreCase)).ToList
        End Function

        Private Shared Function IsRunning(processId As Integer) As Boolean
            Try
                Return Not Process.GetProcessById(processId).HasExited
            Catch ex As Exception
                Return False
            End Try
        End Function

        Private Function IsLockedByOther() As Boolean
            Dim own As Integer = Process.GetCurrentProcess.Id
            Return EntriesOfFile(ReadLocks).Any(Function(e) CInt(e.Attribute("ProcessId")) <> own AndAlso IsRunning(CInt(e.Attribute("ProcessId"))))
        End Function

        Private Sub SetLock(lock As Boolean)
            Dim doc As XDocument = ReadLocks()
            For Each entry As XElement In EntriesOfFile(doc)
                entry.Remove()
            Next
            If lock Then doc.Root.Add(New XElement("Lock", New XAttribute("File", _FileName), New XAttribute("ProcessId", Process.GetCurrentProcess.Id)))
            doc.Save(LockFullFileName)
            _HoldsLock = lock
        End Sub
#End Region

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

    End Class

End Namespace
