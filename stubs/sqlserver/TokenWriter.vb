' Replacement for the Addison:Akte Microsoft SQL Server: writes the TDS tokens of a reply.
Imports System.IO
Imports System.Text

''' <summary>
''' Builds the data of a tabular result message token by token (MS-TDS 2.2.7).
''' </summary>
Public Class TokenWriter

    Private ReadOnly _Data As New MemoryStream
    Private ReadOnly _Writer As New BinaryWriter(_Data, Encoding.Unicode)
    ' Latin1_General_CI_AS.
    Private Shared ReadOnly Collation() As Byte = {&H9, &H4, &HD0, &H0, &H34}
    ' DECIMAL columns travel with precision 18 and this scale.
    Private Const DecimalScale As Integer = 2

    Public Function ToArray() As Byte()
        _Writer.Flush()
        Return _Data.ToArray
    End Function

    Private Sub BVarChar(text As String)
        _Writer.Write(CByte(text.Length))
        _Writer.Write(Encoding.Unicode.GetBytes(text))
    End Sub

    ''' <summary>
    ''' A token whose body starts with its USHORT length.
    ''' </summary>
    Private Sub LengthToken(token As Byte, write As Action(Of BinaryWriter))
        Using body As New MemoryStream, bodyWriter As New BinaryWriter(body, Encoding.Unicode)
            write(bodyWriter)
            bodyWriter.Flush()
            _Writer.Write(token)
            _Writer.Write(CUShort(body.Length))
            _Writer.Write(body.ToArray)
        End Using
    End Sub

    Public Sub EnvChange(type As Byte, newValue As String, oldValue As String)
        LengthToken(&HE3, Sub(w)
                              w.Write(type)
                              w.Write(CByte(newValue.Length)) : w.Write(Encoding.Unicode.GetBytes(newValue))
                              w.Write(CByte(oldValue.Length)) : w.Write(Encoding.Unicode.GetBytes(oldValue))
                          End Sub)
    End Sub

    ''' <summary>
    ''' LOGINACK for TDS 7.4 (the version bytes in network order).
    ''' </summary>
    Public Sub LoginAck()
        LengthToken(&HAD, Sub(w)
                              w.Write(CByte(1))
                              w.Write(New Byte() {&H74, 0, 0, 4})
                              Dim name As String = "Akte SQL Server"
                              w.Write(CByte(name.Length)) : w.Write(Encoding.Unicode.GetBytes(name))
                              w.Write(New Byte() {16, 0, 0, 0})
                          End Sub)
    End Sub

    Public Sub [Error](number As Integer, severity As Byte, message As String, serverName As String)
        LengthToken(&HAA, Sub(w)
                              w.Write(number)
                              w.Write(CByte(1))
                              w.Write(severity)
                              w.Write(CUShort(message.Length)) : w.Write(Encoding.Unicode.GetBytes(message))
                              w.Write(CByte(serverName.Length)) : w.Write(Encoding.Unicode.GetBytes(serverName))
                              w.Write(CByte(0))
                              ' The state and the line number are always 1 here. SQL Server
                              ' reports the line of the batch that failed.
                              w.Write(1)
                          End Sub)
    End Sub

    Public Sub Done(status As UShort, rowCount As Long)
        _Writer.Write(CByte(&HFD))
        _Writer.Write(status)
        _Writer.Write(CUShort(&HC1))
        _Writer.Write(rowCount)
    End Sub

    Public Sub ColumnMetadata(columns As List(Of AkteDatabase.ResultColumn))
        _Writer.Write(CByte(&H81))
        _Writer.Write(CUShort(columns.Count))
        For Each column In columns
            _Writer.Write(0)
            ' Nullable.
            _Writer.Write(CUShort(1))
            Select Case column.SqlType
                Case "int" : _Writer.Write(New Byte() {&H26, 4})
                Case "bit" : _Writer.Write(New Byte() {&H68, 1})
                ' DECIMAL columns always report precision 18 and scale 2, unlike SQL Server, which
                ' sends each column's own precision and scale. WriteFixed rounds values to two
                ' places to match.
                Case "decimal" : _Writer.Write(New Byte() {&H6A, 9, 18, DecimalScale})
                Case "datetime" : _Writer.Write(New Byte() {&H6F, 8})
                Case Else
                    _Writer.Write(CByte(&HE7))
                    _Writer.Write(CUShort(8000))
                    _Writer.Write(Collation)
            End Select
            BVarChar(column.Name)
        Next
    End Sub

    Public Sub Row(columns As List(Of AkteDatabase.ResultColumn), values() As Object)
        _Writer.Write(CByte(&HD1))
        For i As Integer = 0 To columns.Count - 1
            Dim value As Object = values(i)
            Select Case columns(i).SqlType
                Case "nvarchar"
                    If value Is Nothing Then
                        _Writer.Write(UShort.MaxValue)
                    Else
                        Dim text() As Byte = Encoding.Unicode.GetBytes(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture))
                        _Writer.Write(CUShort(text.Length))
                        _Writer.Write(text)
                    End If
                Case Else
                    If value Is Nothing Then
                        _Writer.Write(CByte(0))
                    Else
                        WriteFixed(columns(i).SqlType, value)
                    End If
            End Select
        Next
    End Sub

    Private Sub WriteFixed(sqlType As String, value As Object)
        Dim invariant As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        Select Case sqlType
            Case "int"
                _Writer.Write(CByte(4)) : _Writer.Write(Convert.ToInt32(value, invariant))
            Case "bit"
                _Writer.Write(CByte(1)) : _Writer.Write(CByte(If(Convert.ToBoolean(value, invariant), 1, 0)))
            Case "decimal"
                Dim scaled As Long = CLng(Math.Round(Convert.ToDecimal(value, invariant) * CDec(10 ^ DecimalScale), MidpointRounding.AwayFromZero))
                _Writer.Write(CByte(9))
                _Writer.Write(CByte(If(scaled < 0, 0, 1)))
                _Writer.Write(Math.Abs(scaled))
            Case "datetime"
                ' Days since 1900-01-01 and the time of day in 1/300 seconds.
                Dim moment As Date = If(TypeOf value Is Date, CDate(value), Date.Parse(Convert.ToString(value, invariant), invariant))
                _Writer.Write(CByte(8))
                _Writer.Write(CInt((moment.Date - #1/1/1900#).TotalDays))
                _Writer.Write(CInt(Math.Round(moment.TimeOfDay.TotalMilliseconds * 0.3)))
        End Select
    End Sub

End Class
