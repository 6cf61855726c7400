Imports System.IO

''' <summary>
''' One replacement accounting SQL server for all tests, on a free loopback port, with the sample
''' data that ships beside it.
''' </summary>
Friend Module AkteServer

    Friend Const MandateNo As Integer = 4711
    Private ReadOnly _Port As New Lazy(Of Integer)(
        Function() New AkteSqlServer.TdsServer("Akte", "buchhaltung", "geheim", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sample-akte.xml")).Start(0))

    Friend ReadOnly Property Port As Integer
        Get
            Return _Port.Value
        End Get
    End Property

    Friend Function Connection() As SqlClient.SqlConnection
        Return New SqlClient.SqlConnection("Data Source=127.0.0.1," & Port & ";Database=Akte;User ID=buchhaltung;Password=geheim")
    End Function

End Module
