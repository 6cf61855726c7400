' Wraps the single general-settings row of the base data set with credential encryption,
' connection-string building, a connection test and field validation. The row holds its
' credentials encrypted; DecryptCredentials and EncryptCredentials swap them in place, and a
' private flag records which form is current, so the two must be called in pairs.
' GetSQLConnectionString reads the row as it stands, and TestSQLConnection surrounds it with a
' decrypt/encrypt pair when asked. Both Friend Validate overloads pass each field to the private
' per-field Validate, which holds the field rules and the two integer validators built in the
' constructor.
Option Compare Text

Imports Ixnovia.GUI.Resources.V2
Imports Ixnovia.GUI.WinControls.V2
Imports ixnoviaUniversal.Validators
Imports ixnoviaUniversal


Friend Class GeneralSettings

    Implements IDisposable

    Private _Base As Base
    Private _Messenger As Messenger
    Private _SQLTimeoutValidator As IntegerValidator
    Private _SQLServerPortValidator As IntegerValidator

    Private _DisposedValue As Boolean

    Friend Sub New(ByVal base As Base)
        _Base = base
        _Messenger = base.Messenger

        'SQLTimeout
        _SQLTimeoutValidator = New IntegerValidator("TimeOut")
        With _SQLTimeoutValidator
            .BasicType = GetType(Integer)
            .GeneralMessage = 317
            ' The timeout is bounded by 15 and 120, and empty or zero input is rejected.
            .LowerBound = 15
            .UpperBound = 120
            .EmptyAllowed = False
            .ZeroAllowed = False
        End With

        'SQLServerPort
        _SQLServerPortValidator = New IntegerValidator("ProxyPort")
        With _SQLServerPortValidator
            .BasicType = GetType(Integer)
            .GeneralMessage = 318
            ' The port bounds cover the full TCP range, and zero is allowed;
            ' GetSQLConnectionString appends no port for zero.
            .LowerBound = 0
            .UpperBound = 65535
            .EmptyAllowed = False
            .ZeroAllowed = True
        End With
    End Sub

#Region "Enumurations"

#End Region

#Region "Properties"

    Friend ReadOnly Property Parent() As Base
        Get
            Return _Base
        End Get
    End Property

    Friend ReadOnly Property GeneralSettingsRow() As dtsBase.tabGeneralSettingsRow
        Get
            ' This is always the first row of tabGeneralSettings. The table must hold at least one
            ' row, or the indexer throws.
            Return CType(_Base.DataSet.tabGeneralSettings.Rows(0), dtsBase.tabGeneralSettingsRow)
        End Get
    End Property

    ''' <summary>
    ''' Starts True, so the loaded row is assumed to hold encrypted credentials. This flag is the
    ''' only record of which form the row currently holds.
    ''' </summary>
    Private Property CredentialsEncrypted As Boolean = True

#End Region

#Region "Methods"

    ''' <summary>
    ''' Commits or discards pending edits of the settings table only, not the rest of the data set.
    ''' </summary>
    Friend Sub AcceptChanges()
        _Base.DataSet.tabGeneralSettings.AcceptChanges()
    End Sub

    Friend Sub RejectChanges()
        _Base.DataSet.tabGeneralSettings.RejectChanges()
    End Sub

    Friend Sub DecryptCredentials()
        If CredentialsEncrypted Then

            Dim row As dtsBase.tabGeneralSettingsRow = GeneralSettingsRow
            ' Blank fields are left untouched, so an empty user name or password never reaches
            ' DecryptString.
            If row.SQLUserName.Trim.Length > 0 Then row.SQLUserName = Strings.Stringfunctions.DecryptString(_Base.EncryptionKey, row.SQLUserName)
            If row.SQLPassword.Trim.Length > 0 Then row.SQLPassword = Strings.Stringfunctions.DecryptString(_Base.EncryptionKey, row.SQLPassword)
            ' Marks the decrypted values as original so the swap does not count as a pending edit.
            ' A later RejectChanges therefore does not bring back the encrypted text.
            row.AcceptChanges()

            CredentialsEncrypted = False
        End If
    End Sub

    Friend Sub EncryptCredentials()
        If Not CredentialsEncrypted Then

            Dim row As dtsBase.tabGeneralSettingsRow = GeneralSettingsRow
            ' Both fields are encrypted whatever their content, including blank values.
            row.SQLUserName = Strings.Stringfunctions.EncryptString(_Base.EncryptionKey, row.SQLUserName)
            row.SQLPassword = Strings.Stringfunctions.EncryptString(_Base.EncryptionKey, row.SQLPassword)
            row.AcceptChanges()

            CredentialsEncrypted = True
        End If
    End Sub

    Friend Function GetSQLConnectionString() As String

        ' A missing server, database or user name raises ArgumentException before any part of the
        ' string is built.
        If GeneralSettingsRow.SQLServerName.Trim.Length = 0 Then Throw New ArgumentException("Name des MS-SQL-Servers wurde nicht angegeben.")
        If GeneralSettingsRow.SQLServerDatabaseName.Trim.Length = 0 Then Throw New ArgumentException("Name der Addison:Akte - Datenbank wurde nicht angegeben.")
        If GeneralSettingsRow.SQLUserName.Length = 0 Then Throw New ArgumentException("Benutzername für die Anmeldung am Addison:Akte SQL-Server wurde nicht angegeben.")

        ' Example: server "srv", port 1433, database "db", user "u", timeout 30 and password "p"
        ' give "Data Source=srv,1433;Database=db;Integrated Security=false;User ID=u;Connection
        ' Timeout=30;Password=p;MultipleActiveResultSets=true". With port 0, ",1433" is left out.
        Dim res As String = "Data Source=" & GeneralSettingsRow.SQLServerName.Trim()
        If GeneralSettingsRow.SQLServerPort > 0 Then
            res = res & ("," & GeneralSettingsRow.SQLServerPort.ToString())
        End If
        res = res & (";Database=" & GeneralSettingsRow.SQLServerDatabaseName.Trim() & ";Integrated Security=false;User ID=" & GeneralSettingsRow.SQLUserName.Trim() & ";Connection Timeout=" & GeneralSettingsRow.SQLServerTimeout.ToString())
        ' The password is appended untrimmed, and only when it is non-empty. An empty password
        ' leaves the Password key out entirely.
        If GeneralSettingsRow.SQLPassword.Length > 0 Then
            res = res & (";Password=" & GeneralSettingsRow.SQLPassword)
        End If
        res = res & ";MultipleActiveResultSets=true"

        Return res

    End Function


    Friend Function TestSQLConnection(ByVal decrypt As Boolean) As Boolean
        Dim res As Boolean = False
        Try
            ' With decrypt False, the row is used in whatever form it currently holds.
            If decrypt Then DecryptCredentials()
            Dim connectionstring As String = GetSQLConnectionString()
            Dim conn As New SqlClient.SqlConnection(connectionstring)
            conn.Open()
            conn.Close()
            ' Any exception ends with False, including the ArgumentException for a missing
            ' setting.
            res = True
        Catch ex As Exception
            ' obviously failed, no further information wanted
        Finally
            ' Runs on success and on failure, so the credentials are encrypted again whenever
            ' decrypt was True.
            If decrypt Then EncryptCredentials()
        End Try
        Return res
    End Function

    Friend Function Validate(ByVal level As ValidationLevels) As Base.ValidateResult
        Dim vr As New Base.ValidateResult()
        vr.MessageID = -1
        vr.MsgParams = New String() {}
        vr.InvalidFieldName = ""
        vr.LogicObject = Me

        Dim valid As Boolean = False
        ' Every column of the table is checked in turn, and the loop stops at the first field that
        ' returns a message. The per-field Validate throws on unknown names, so each column needs
        ' a case there.
        For Each col As DataColumn In _Base.DataSet.tabGeneralSettings.Columns
            vr = Validate(col.ColumnName, GeneralSettingsRow(col.ColumnName).ToString())
            If vr.MessageID <> -1 Then
                valid = True
                Exit For
            End If
        Next

        ' Once a field has reported a message, its ID is replaced by 140, and the connection and
        ' licence checks below are skipped.
        If valid Then
            'Feldkombinationen Validieren
            vr.MessageID = 140
        End If

        ' The connection test and licence checks run only at the Convert level, and only when
        ' every field passed.
        If level = ValidationLevels.Convert AndAlso Not (valid) Then
            If Not TestSQLConnection(True) Then
                vr.MessageID = 325
            End If

            If vr.MessageID = -1 Then
                ' Worked cases: a limit 60 days ahead gives 60 <= 90 and message 336. A limit 30
                ' days past first gives 336, which the next check overrides with 337. A limit 100
                ' days ahead leaves -1.
                If Math.Abs(Now.Date.Subtract(GeneralSettingsRow.LicenceLimitDate).TotalDays) <= 90 Then
                    vr.MessageID = 336
                    vr.MsgParams = New String() {GeneralSettingsRow.LicenceLimitDate.ToString("dd.MM.yyyy")}
                End If
                If Now.Date > GeneralSettingsRow.LicenceLimitDate Then
                    vr.MessageID = 337
                    vr.MsgParams = New String() {GeneralSettingsRow.LicenceLimitDate.ToString("dd.MM.yyyy")}
                End If
            End If
        End If

        Return vr
    End Function

    Friend Function Validate(ByVal control As Control, ByVal errorProvider As System.Windows.Forms.ErrorProvider, ByVal showMsg As Boolean) As Base.ValidateResult

        Dim vr As New Base.ValidateResult()
        vr.MessageID = GlobalConstants.MessageIDNone
        vr.MsgParams = New String() {}
        vr.InvalidFieldName = ""
        vr.LogicObject = Me

        Dim valid As Boolean = False
        Dim value As String = ""
        Dim level As Int32 = 1
        Dim fieldName As String = ""

        If control Is Nothing Then Throw New ArgumentException("Control wurde nicht angegeben!")

        ' Only a TextBox is supported; any other control type throws below.
        If TypeOf (control) Is TextBox Then
            Dim tb As TextBox = CType(control, TextBox)
            valid = True
            value = tb.Text
        End If

        If Not valid Then Throw New ArgumentException("Control wird nicht unterstützt!")

        ' The name from Universal.GetControlDataProperty must match a case in the private
        ' Validate, or that call throws.
        fieldName = Universal.GetControlDataProperty(control)
        If fieldName = "" Then Throw New ArgumentException("Feldname konnte nicht ermittelt werden!")

        ' level is fixed at 1 here, so this block always runs.
        If level <> 0 Then
            ' Any earlier error on the control is cleared first, so a field that now passes loses
            ' its icon. An error text and the optional message box follow only for a message ID of
            ' zero or more.
            vr = Validate(fieldName, value)

            'Fehlerprovider rücksetzen
            If Not errorProvider Is Nothing Then errorProvider.SetError(control, "")
            If Not errorProvider Is Nothing Then errorProvider.SetIconAlignment(control, Windows.Forms.ErrorIconAlignment.MiddleLeft)

            'Fehlerprovider setzen und/oder Fehlermeldung anzeigen
            If vr.MessageID >= 0 Then
                If Not errorProvider Is Nothing Then errorProvider.SetError(control, _Base.Messenger.Message(vr.MessageID).Text(vr.MsgParams))
                If showMsg Then _Messenger.Message(vr.MessageID).Show(vr.MsgParams)
            End If
        End If

        Return vr
    End Function

    Private Function Validate(ByVal fieldName As String, ByVal value As String) As Base.ValidateResult

        Dim vr As Integer = GlobalConstants.MessageIDNone
        Dim msgParams() As String = {}

        ' Option Compare Text makes these cases ignore case, so the column SQLServerDatabaseName
        ' reaches the SQLServerDataBaseName case.
        Select Case fieldName

            ' These fields are accepted without any check.
            Case "LastUsedMandateID", "LicenceLimitDate", "MaxMandates"
            Case "SQLUserName"
                If value.Trim.Length = 0 Then vr = 313
            Case "SQLPassword"
                If value.Trim.Length = 0 Then vr = 314
            Case "SQLServerName"
                If value.Trim.Length = 0 Then vr = 315
            Case "SQLServerDataBaseName"
                If value.Trim.Length = 0 Then vr = 316
            Case "SQLServerTimeout"
                If Not _SQLTimeoutValidator.Validate(value) Then
                    ' On failure, the message ID is taken from the validator's InValidateMessage.
                    vr = Convert.ToInt32(_SQLTimeoutValidator.InValidateMessage)
                End If
            Case "SQLServerPort"
                If Not _SQLServerPortValidator.Validate(value) Then
                    vr = Convert.ToInt32(_SQLServerPortValidator.InValidateMessage)
                End If
            Case Else
                Throw New ArgumentException("Feld " & fieldName & " nicht bekannt!")
        End Select

        ' msgParams stays empty for every field, and InvalidFieldName is filled even when the
        ' field passed.
        Return New Base.ValidateResult With {.MessageID = vr, .MsgParams = msgParams, .InvalidFieldName = fieldName, .LogicObject = Me}

    End Function

    ''' <summary>
    ''' Releases nothing; it only marks the object as disposed.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not _DisposedValue Then
        End If
        _DisposedValue = True
    End Sub

#End Region

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ändern Sie diesen Code nicht. Fügen Sie Bereinigungscode oben in Dispose() (boolean ein).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub


End Class
