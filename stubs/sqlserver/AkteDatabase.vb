' Replacement for the Addison:Akte SQL Server: its tables, held by SQLite in a schema named dbo.
Imports Mono.Data.Sqlite

''' <summary>
''' Loads the tables of a DataSet XML file (with schema) into an in-memory SQLite database whose
''' schema is named dbo, and runs statements on it unchanged.
''' </summary>
Public Class AkteDatabase
    Implements IDisposable

    Private ReadOnly _Connection As New SqliteConnection("Data Source=:memory:")
    Private ReadOnly _Lock As New Object

    ''' <summary>
    ''' One column of a result: its name and its SQL Server type (int, bit, decimal, datetime or
    ''' nvarchar).
    ''' </summary>
    Public Class ResultColumn
        Public Property Name As String
        Public Property SqlType As String
    End Class

    Public Class Result
        Public ReadOnly Property Columns As New List(Of ResultColumn)
        Public ReadOnly Property Rows As New List(Of Object())
        Public Property RecordsAffected As Integer
    End Class

    Public Sub New(dataFileName As String)
        _Connection.Open()
        Execute("ATTACH DATABASE ':memory:' AS dbo")
        Using data As New DataSet
            data.ReadXml(dataFileName, XmlReadMode.ReadSchema)
            For Each table As DataTable In data.Tables
                Load(table)
            Next
        End Using
    End Sub

    Private Shared Function SqlTypeOf(type As Type) As String
        Select Case Type.GetTypeCode(type)
            Case TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Byte : Return "int"
            Case TypeCode.Boolean : Return "bit"
            Case TypeCode.Decimal : Return "decimal"
            Case TypeCode.DateTime : Return "datetime"
            Case Else : Return "nvarchar"
        End Select
    End Function

    Private Sub Load(table As DataTable)
        Dim columns = table.Columns.Cast(Of DataColumn).ToList
        Execute("CREATE TABLE dbo.[" & table.TableName & "] (" & String.Join(", ", columns.Select(Function(c) "[" & c.ColumnName & "] " & SqlTypeOf(c.DataType))) & ")")
        Using insert As New SqliteCommand("INSERT INTO dbo.[" & table.TableName & "] VALUES (" & String.Join(", ", columns.Select(Function(c, i) "@p" & i.ToString)) & ")", _Connection)
            For Each row As DataRow In table.Rows
                insert.Parameters.Clear()
                For i As Integer = 0 To columns.Count - 1
                    Dim value As Object = row(i)
                    ' Dates are kept as ISO text, so they sort and compare as dates.
                    If TypeOf value Is Date Then value = CDate(value).ToString("yyyy-MM-dd HH:mm:ss")
                    insert.Parameters.AddWithValue("@p" & i.ToString, value)
                Next
                insert.ExecuteNonQuery()
            Next
        End Using
    End Sub

    Private Sub Execute(sql As String)
        Using command As New SqliteCommand(sql, _Connection)
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Runs one batch; the columns take the SQL Server types of the table columns they come from.
    ''' </summary>
    Public Function Run(sql As String) As Result
        SyncLock _Lock
            Dim result As New Result
            Using command As New SqliteCommand(sql, _Connection), reader As SqliteDataReader = command.ExecuteReader()
                For i As Integer = 0 To reader.FieldCount - 1
                    Dim declared As String = reader.GetDataTypeName(i).ToLowerInvariant
                    If Not {"int", "bit", "decimal", "datetime", "nvarchar"}.Contains(declared) Then declared = "nvarchar"
                    result.Columns.Add(New ResultColumn With {.Name = reader.GetName(i), .SqlType = declared})
                Next
                While reader.Read()
                    Dim values(reader.FieldCount - 1) As Object
                    For i As Integer = 0 To reader.FieldCount - 1
                        values(i) = If(reader.IsDBNull(i), Nothing, reader.GetValue(i))
                    Next
                    result.Rows.Add(values)
                End While
                result.RecordsAffected = reader.RecordsAffected
            End Using
            Return result
        End SyncLock
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _Connection.Dispose()
    End Sub

End Class
