' Replacement for the Addison:Akte Microsoft SQL Server: the part of the TDS protocol (7.4) that
' System.Data.SqlClient uses - pre-login without encryption or MARS, login, SQL batches, errors.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class TdsServer
    Implements IDisposable

    Private Const PacketSize As Integer = 4096
    Private Const TypeSqlBatch As Byte = 1
    Private Const TypeReply As Byte = 4
    Private Const TypeLogin7 As Byte = 16
    Private Const TypePreLogin As Byte = 18

    Private ReadOnly _Database As AkteDatabase
    Private ReadOnly _DatabaseName As String
    Private ReadOnly _User As String
    Private ReadOnly _Password As String
    Private _Listener As TcpListener

    Public Sub New(databaseName As String, user As String, password As String, dataFileName As String)
        _DatabaseName = databaseName
        _User = user
        _Password = password
        _Database = New AkteDatabase(dataFileName)
    End Sub

    ''' <summary>
    ''' Listens on 127.0.0.1 at the port (0: a free one) and returns the port.
    ''' </summary>
    Public Function Start(port As Integer) As Integer
        _Listener = New TcpListener(IPAddress.Loopback, port)
        _Listener.Start()
        Dim acceptThread As New Thread(AddressOf AcceptLoop) With {.IsBackground = True}
        acceptThread.Start()
        Return CType(_Listener.LocalEndpoint, IPEndPoint).Port
    End Function

    Private Sub AcceptLoop()
        Try
            While True
                Dim client As TcpClient = _Listener.AcceptTcpClient()
                Dim session As New Thread(Sub() Serve(client)) With {.IsBackground = True}
                session.Start()
            End While
        Catch ex As SocketException
            ' The listener was stopped.
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Private Sub Serve(client As TcpClient)
        Using stream As NetworkStream = client.GetStream()
            Try
                Dim loggedIn As Boolean = False
                Do
                    Dim type As Byte
                    Dim message() As Byte = ReadMessage(stream, type)
                    If message Is Nothing Then Exit Do
                    ' Only pre-login, login and SQL batch messages get an answer in this stub. Any
                    ' other message type, such as an RPC request or an attention signal, which a
                    ' real SQL Server acknowledges, is read and left without a reply.
                    Select Case type
                        Case TypePreLogin
                            Send(stream, PreLoginReply())
                        Case TypeLogin7
                            Dim reply As New TokenWriter
                            loggedIn = Login(message, reply)
                            Send(stream, reply.ToArray)
                            If Not loggedIn Then Exit Do
                        Case TypeSqlBatch
                            Dim reply As New TokenWriter
                            ' The text follows the ALL_HEADERS block, whose first DWORD is its length.
                            Dim headersLength As Integer = BitConverter.ToInt32(message, 0)
                            RunBatch(Encoding.Unicode.GetString(message, headersLength, message.Length - headersLength), reply)
                            Send(stream, reply.ToArray)
                    End Select
                Loop
            Catch ex As IOException
                ' The client went away.
            End Try
        End Using
        client.Close()
    End Sub

    ''' <summary>
    ''' Reads the packets of one message (up to the end-of-message flag); Nothing at the end of the
    ''' stream.
    ''' </summary>
    Private Shared Function ReadMessage(stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream
        Do
            Dim header() As Byte = ReadExactly(stream, 8)
            If header Is Nothing Then Return Nothing
            type = header(0)
            Dim length As Integer = header(2) * 256 + header(3)
            message.Write(ReadExactly(stream, length - 8), 0, length - 8)
            If (header(1) And 1) = 1 Then Exit Do
        Loop
        Return message.ToArray
    End Function

    Private Shared Function ReadExactly(stream As Stream, count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim done As Integer = 0
        While done < count
            Dim read As Integer = stream.Read(buffer, done, count - done)
            If read = 0 Then Return Nothing
            done += read
        End While
        Return buffer
    End Function

    ''' <summary>
    ''' Sends a reply message in packets of at most PacketSize bytes.
    ''' </summary>
    Private Shared Sub Send(stream As Stream, data() As Byte)
        Dim offset As Integer = 0
        Dim packetId As Byte = 1
        Do
            Dim chunk As Integer = Math.Min(PacketSize - 8, data.Length - offset)
            Dim last As Boolean = offset + chunk >= data.Length
            Dim length As Integer = chunk + 8
            Dim header() As Byte = {TypeReply, CByte(If(last, 1, 0)), CByte(length >> 8), CByte(length And &HFF), 0, 0, packetId, 0}
            stream.Write(header, 0, 8)
            stream.Write(data, offset, chunk)
            offset += chunk
            packetId = CByte((packetId + 1) Mod 256)
            If last Then Exit Do
        Loop
        stream.Flush()
    End Sub

    ''' <summary>
    ''' Options VERSION, ENCRYPTION (not supported), INSTOPT (matching) and MARS (off).
    ''' </summary>
    Private Shared Function PreLoginReply() As Byte()
        ' ENCRYPTION is answered with 2 (not supported), so the client starts no TLS at all. A
        ' real SQL Server at least encrypts the login packet when the client does not require
        ' encryption.
        Dim options()() As Byte = {New Byte() {0, 16, 0, 0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim tokens() As Byte = {0, 1, 2, 4}
        Dim reply As New MemoryStream
        Dim offset As Integer = tokens.Length * 5 + 1
        For i As Integer = 0 To tokens.Length - 1
            reply.Write({tokens(i), CByte(offset >> 8), CByte(offset And &HFF), 0, CByte(options(i).Length)}, 0, 5)
            offset += options(i).Length
        Next
        reply.WriteByte(&HFF)
        For Each data() As Byte In options
            reply.Write(data, 0, data.Length)
        Next
        Return reply.ToArray
    End Function

    ''' <summary>
    ''' Checks user, password and database of a LOGIN7 message and writes the answer.
    ''' </summary>
    Private Function Login(message() As Byte, reply As TokenWriter) As Boolean
        Dim field = Function(position As Integer) As Byte()
                        Dim offset As Integer = BitConverter.ToUInt16(message, position)
                        Dim length As Integer = BitConverter.ToUInt16(message, position + 2) * 2
                        Return message.Skip(offset).Take(length).ToArray
                    End Function
        Dim user As String = Encoding.Unicode.GetString(field(40))
        ' The password travels with each byte's halves swapped and XORed with A5 (MS-TDS 2.2.6.4).
        Dim password As String = Encoding.Unicode.GetString(field(44).Select(Function(b) CByte((((b Xor &HA5) And &HF) << 4) Or ((b Xor &HA5) >> 4))).ToArray)
        Dim database As String = Encoding.Unicode.GetString(field(68))
        If user <> _User OrElse password <> _Password Then
            reply.Error(18456, 14, "Fehler bei der Anmeldung für den Benutzer '" & user & "'.", _DatabaseName)
            reply.Done(&H2, 0)
            Return False
        End If
        If database.Length > 0 AndAlso Not String.Equals(database, _DatabaseName, StringComparison.OrdinalIgnoreCase) Then
            reply.Error(4060, 11, "Die von der Anmeldung angeforderte Datenbank '" & database & "' kann nicht geöffnet werden.", _DatabaseName)
            reply.Done(&H2, 0)
            Return False
        End If
        reply.EnvChange(1, _DatabaseName, "master")
        reply.EnvChange(4, PacketSize.ToString, PacketSize.ToString)
        reply.LoginAck()
        reply.Done(0, 0)
        Return True
    End Function

    Private Sub RunBatch(sql As String, reply As TokenWriter)
        Try
            Dim result As AkteDatabase.Result = _Database.Run(sql)
            If result.Columns.Count > 0 Then
                reply.ColumnMetadata(result.Columns)
                For Each row As Object() In result.Rows
                    reply.Row(result.Columns, row)
                Next
                reply.Done(&H10, result.Rows.Count)
            Else
                reply.Done(&H10, Math.Max(result.RecordsAffected, 0))
            End If
        Catch ex As Exception
            ' Every failure is reported as error 102 with severity 15 and the exception's text,
            ' whatever its cause. SQL Server uses its own number for each kind of error.
            reply.Error(102, 15, ex.Message, _DatabaseName)
            reply.Done(&H2, 0)
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If _Listener IsNot Nothing Then _Listener.Stop()
        _Database.Dispose()
    End Sub

End Class
