' Wraps a caller-supplied SqlConnection and a mandate number. The constructor validates both and
' at once resolves the number to a PS_ID, so a constructed connector always has one.
' GetFiscalYears and the lazily created OPExtractor query with that PS_ID, each opening the shared
' connection only around a single Fill and closing it again, also on error; calls therefore must
' not overlap, and the connection must be closed between them. Every query statement is appended
' to an in-memory log that callers read with GetLog and reset with ClearLog, and Dispose closes
' and disposes the connection together with the extractor.
Imports System.Data.SqlClient

Public Class EvnenexSQLConnector
    Implements IDisposable

    Private _SQLConn As SqlClient.SqlConnection = Nothing
    Private _MandateNo As Integer = 0
    Private _Log As String = ""
    Private _PS_ID As Integer = 0
    Private _EvnenexOPExtractor As EvnenexOPExtractor = Nothing
    Private _DisposedValue As Boolean = False ' Recherche des appels redondants


    ''' <summary>
    ''' Throws for a missing connection or a mandate number of 0 or below before touching the
    ''' database. GetPSID then either sets the PS_ID or throws MandateNoNotFoundException or
    ''' UnexpectedConnectorException, so construction fails rather than yielding a connector without
    ''' one.
    ''' </summary>
    Public Sub New(SQLConn As SqlClient.SqlConnection, MandateNo As Integer)
        If SQLConn Is Nothing Then
            Throw New ApplicationException("Aufruf ohne gültige SQL-Connection ist unzulässig.")
        End If
        If MandateNo <= 0 Then
            Throw New ApplicationException("Aufruf ohne gültige Mandanten-Nr. ist unzulässig.")
        End If
        _SQLConn = SQLConn
        _MandateNo = MandateNo
        _PS_ID = GetPSID()
    End Sub


    Public ReadOnly Property MandateNo As Integer
        Get
            Return _MandateNo
        End Get
    End Property

    ''' <summary>
    ''' The extractor is created on first access and reused afterwards, sharing this connector's
    ''' connection and log. After Dispose the cached extractor has been released and no new one is
    ''' made, so the property returns Nothing.
    ''' </summary>
    Public ReadOnly Property OPExtractor As EvnenexOPExtractor
        Get
            If Not (_DisposedValue) Then
                If _EvnenexOPExtractor Is Nothing Then
                    _EvnenexOPExtractor = New EvnenexOPExtractor(Me)
                End If
            End If
            Return _EvnenexOPExtractor
        End Get
    End Property

    Friend ReadOnly Property PS_ID As Integer
        Get
            Return _PS_ID
        End Get
    End Property

    Friend ReadOnly Property EvnenexSQLConnection As SqlClient.SqlConnection
        Get
            Return _SQLConn
        End Get
    End Property

    Public Sub ClearLog()
        _Log = ""
    End Sub

    Public Function GetLog() As String
        Return _Log
    End Function

    ''' <summary>
    ''' Entries are joined with a line break; only the first entry has none in front of it.
    ''' </summary>
    Friend Sub AddLog(LogEntry As String)
        If _Log.Length > 0 Then : _Log &= vbNewLine : End If
        _Log &= LogEntry
    End Sub


    ''' <summary>
    ''' Resolves the mandate number to Ps_Id through Person_v4, requiring a linked Akten row with
    ''' Akt_Papierkorb 0 and AVN_Aktentyp 1. Exactly one matching row is required; none or several
    ''' both raise MandateNoNotFoundException.
    ''' </summary>
    Private Function GetPSID() As Integer

        Dim RetValue As Integer = 0
        Dim GetPSIDStatement As String
        Dim GetPSIDDataTable As New DataTable
        Dim GetPSIDCommand As New SqlClient.SqlCommand
        Dim GetPSIDDataAdapter As New SqlClient.SqlDataAdapter

        GetPSIDStatement = "SELECT dbo.Person_v4.Ps_Nr, dbo.Person_v4.Ps_Id, dbo.Person_v4.Ps_KurzName, " &
            "dbo.Person_v4.Mit_Id, dbo.Akten.Akt_Papierkorb, dbo.Aktenvorlagen_Namen.AVN_Aktentyp " &
            "FROM dbo.Person_v4 INNER JOIN " &
            "dbo.Akten ON dbo.Person_v4.Ps_Id = dbo.Akten.Ps_Id INNER JOIN " &
            "dbo.Aktenvorlagen_Namen ON dbo.Akten.AVN_Id = dbo.Aktenvorlagen_Namen.AVN_Id " &
            "WHERE (dbo.Person_v4.Ps_Nr = " & _MandateNo.ToString & ") AND (dbo.Aktenvorlagen_Namen.AVN_Aktentyp = 1) AND (dbo.Akten.Akt_Papierkorb = 0) " &
            "ORDER BY dbo.Person_v4.Ps_Nr"
        AddLog("----------------------" & vbNewLine &
               "EvnenexSQLConnector.GetPSID" & vbNewLine &
               GetPSIDStatement)

        Try
            With GetPSIDCommand
                .Connection = _SQLConn
                .CommandText = GetPSIDStatement
                .CommandType = CommandType.Text
            End With
            _SQLConn.Open()
            GetPSIDDataAdapter.SelectCommand = GetPSIDCommand
            GetPSIDDataAdapter.Fill(GetPSIDDataTable)
            _SQLConn.Close()
            If GetPSIDDataTable IsNot Nothing AndAlso
            GetPSIDDataTable.Rows IsNot Nothing AndAlso
            GetPSIDDataTable.Rows.Count = 1 Then
                ' Item("PS_ID") finds the Ps_Id column because DataTable column lookup falls back
                ' to a case-insensitive match.
                RetValue = CType(GetPSIDDataTable.Rows(0).Item("PS_ID"), Integer)
            Else
                Throw New MandateNoNotFoundException("EvnenexSQLConnector: Mandanten-Nr.: " & _MandateNo.ToString & " existiert nicht.")
            End If
        Catch SQLExc As Exception
            ' A failed query leaves the connection open, and the next Open would throw.
            _SQLConn.Close()
            ' The not-found exception is passed on unchanged, so callers can tell a wrong mandate
            ' number from a database failure; everything else is wrapped.
            If (TypeOf (SQLExc) Is MandateNoNotFoundException) Then
                Throw SQLExc
            Else
                Throw New UnexpectedConnectorException("EvnenexSQLConnector: " &
            "Fehler beim Ermitteln der Mandanten-Basisdaten (GetPSID)." & vbNewLine &
            "Bitte verständigen Sie den Support" & vbNewLine & vbNewLine &
            "Details:" & vbNewLine & SQLExc.Message & vbNewLine & SQLExc.StackTrace)
            End If

        End Try
        GetPSID = RetValue

    End Function

    ''' <summary>
    ''' Returns an empty table, never Nothing, when the PS_ID has no rows; the rows come back
    ''' Unchanged after AcceptChanges.
    ''' </summary>
    Public Function GetFiscalYears() As dtsEvnenex.tabEvnenexFiscalYearsDataTable
        Dim WJList As New dtsEvnenex.tabEvnenexFiscalYearsDataTable
        Dim WJInfoStatement As String
        Dim WJInfoCommand As New SqlClient.SqlCommand
        Dim WJInfoDataAdapter As New SqlClient.SqlDataAdapter


        ' The aliases must match the column names of tabEvnenexFiscalYearsDataTable, since Fill
        ' maps result columns by name. Years come with the earliest end date first.
        WJInfoStatement = "SELECT dbo.Person_Wirtschaftsjahr.PS_Id AS PS_ID, dbo.Person_Wirtschaftsjahr.WJ_Id AS WJ_ID, " &
            "dbo.Person_Wirtschaftsjahr.Zt_Id AS Zt_ID, dbo.Person_Wirtschaftsjahr.Wj_OPBuchhaltung AS HasOpenItemsAccounting, " &
            "dbo.Zeitraum.Zt_Von AS DateFrom, dbo.Zeitraum.Zt_Bis AS DateTo, " &
            "dbo.Person_Wirtschaftsjahr.WJ_Sachkto_von AS ImpersonalAccountsFrom, " &
            "dbo.Person_Wirtschaftsjahr.WJ_Sachkto_bis AS ImpersonalAccountsTo, " &
            "dbo.Person_Wirtschaftsjahr.WJ_Debitor_von AS DebtorsFrom, " &
            "dbo.Person_Wirtschaftsjahr.WJ_Debitor_bis AS DebtorsTo, " &
            "dbo.Person_Wirtschaftsjahr.WJ_Kreditor_von AS CreditorsFrom, " &
            "dbo.Person_Wirtschaftsjahr.WJ_Kreditor_bis AS CreditorsTo " &
            "FROM dbo.Person_Wirtschaftsjahr INNER JOIN " &
            "dbo.Zeitraum ON dbo.Person_Wirtschaftsjahr.Zt_Id = dbo.Zeitraum.Zt_Id " &
            "WHERE (dbo.Person_Wirtschaftsjahr.PS_Id =" & PS_ID.ToString & ") ORDER BY DateTo"
        AddLog("----------------------" & vbNewLine &
               "EvnenexSQLConnector:" & vbNewLine &
               "GetWJInfo/N" & vbNewLine &
               WJInfoStatement)

        Try
            With WJInfoCommand
                .Connection = _SQLConn
                .CommandText = WJInfoStatement
                .CommandType = CommandType.Text
            End With
            ' Same open, fill and close pattern as GetPSID; the Catch closes again so that the
            ' next call can open.
            _SQLConn.Open()
            WJInfoDataAdapter.SelectCommand = WJInfoCommand
            WJInfoDataAdapter.Fill(WJList)
            _SQLConn.Close()
            WJList.AcceptChanges()
        Catch SQLExc As Exception
            _SQLConn.Close()
            Throw New UnexpectedConnectorException("EvnenexSQLConnector:" &
                "Fehler beim Ermitteln der Wirtschaftsjahre." & vbNewLine &
                "Bitte verständigen Sie den Support" & vbNewLine & vbNewLine &
                "Details:" & vbNewLine & SQLExc.Message & vbNewLine & SQLExc.StackTrace)
        End Try

        Return WJList

    End Function

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The connector owns the connection passed to its constructor: disposing closes and
        ' disposes it, so the caller must not use it afterwards. The extractor is disposed too and
        ' released, which makes OPExtractor return Nothing from then on.
        If Not _DisposedValue Then
            If disposing Then
                If _SQLConn IsNot Nothing Then
                    _SQLConn.Close()
                    _SQLConn.Dispose()
                    _SQLConn = Nothing
                End If
                If _EvnenexOPExtractor IsNot Nothing Then
                    _EvnenexOPExtractor.Dispose()
                    _EvnenexOPExtractor = Nothing
                End If
            End If
        End If
        _DisposedValue = True
    End Sub

    ' Ce code a été ajouté par Visual Basic pour permettre d'implémenter correctement le modèle Disposable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ne modifiez pas ce code. Placez le code de nettoyage dans Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Raised by GetPSID, and through it by the constructor, when the mandate number does not
    ''' resolve to exactly one row.
    ''' </summary>
    Public Class MandateNoNotFoundException
        Inherits ApplicationException

        Friend Sub New(Message As String)

            MyBase.New(Message)

        End Sub
    End Class

    ''' <summary>
    ''' Wraps any other failure in GetPSID or GetFiscalYears, with the original message and stack
    ''' trace in its text.
    ''' </summary>
    Public Class UnexpectedConnectorException
        Inherits ApplicationException

        Friend Sub New(Message As String)

            MyBase.New(Message)

        End Sub
    End Class
End Class
