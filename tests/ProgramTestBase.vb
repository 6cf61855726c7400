Imports System.IO
Imports Microsoft.Win32

' The program's tests share the registry value of the data folder, so none runs in parallel.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the program's data folder (registry value DataPath) at a new temporary folder for each
''' test and removes both afterwards.
''' </summary>
Public MustInherit Class ProgramTestBase
    Implements IDisposable

    Friend Const RegistryPath As String = "Software\ixnovia\JALROLIN-7\Settings"
    Protected ReadOnly DataFolder As String = Path.Combine(Path.GetTempPath(), "jalrolin_" & Guid.NewGuid.ToString("N"))
    Private ReadOnly _Bases As New List(Of Base)

    Protected Sub New()
        Directory.CreateDirectory(DataFolder)
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(RegistryPath)
            key.SetValue("DataPath", DataFolder)
        End Using
        ixnoviaUniversal.Messenger.AutoAnswer = MsgBoxResult.Ok
    End Sub

    ''' <summary>
    ''' A started program: Base created and initialised as frmMain does it.
    ''' </summary>
    Friend Function StartBase() As Base
        Dim b As New Base
        _Bases.Add(b)
        b.Init()
        Return b
    End Function

    ''' <summary>
    ''' A started program with one new mandate opened.
    ''' </summary>
    Friend Function StartWithMandate() As Base
        Dim b As Base = StartBase()
        b.CreateNewSession(b.AddMandate(""))
        Return b
    End Function

    Friend Function DataFile(name As String) As String
        Return Path.Combine(DataFolder, name)
    End Function

    ''' <summary>
    ''' A TextBox bound to a column, as the settings pages bind theirs.
    ''' </summary>
    Friend Shared Function BoundTextBox(row As DataRow, column As String, text As String) As TextBox
        Dim tb As New TextBox
        tb.DataBindings.Add("Text", row.Table, column)
        tb.Text = text
        Return tb
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        For Each b As Base In _Bases
            b.Dispose()
        Next
        ixnoviaUniversal.Messenger.AutoAnswer = Nothing
        Registry.CurrentUser.DeleteSubKeyTree(RegistryPath, False)
        Directory.Delete(DataFolder, True)
    End Sub

End Class
