' Validates the assistance-partner settings held in the first row of the session data set's
' tabAssistancePartnerSettings table, either for the whole row or for one bound TextBox or
' ComboBox. Both Friend Validate overloads pass a field name and a text value to the private
' Validate(fieldName, value). That method picks a validator by column name and checks the range.
' For three account columns it also calls IsAccountDuplicate, which rejects a number already
' stored in another of those columns. The account validator is one shared instance whose message
' and bounds are rewritten in each Select Case branch before use, so each branch must set every
' property it relies on.
Option Compare Text
Option Explicit On
Imports ixnoviaUniversal

Friend Class AssistancePartnerSettings

    Private ReadOnly _Messenger As Messenger
    Private ReadOnly _Session As Session
    Private ReadOnly _Base As Base

    ''' <summary>
    ''' The booking-key and decimal validators keep the settings made in the constructor, while the
    ''' account validator is reconfigured for every field it checks.
    ''' </summary>
    Private ReadOnly _BookingKeyValidator As Validators.IntegerValidator
    Private ReadOnly _AccountValidator As Validators.IntegerValidator
    Private ReadOnly _MaxOPItemDifferenceAmountValidator As Validators.DecimalValidator

    Friend Sub New(session As Session)

        _Session = session
        _Base = session.Parent
        ' Reads the Base property, which returns _Base, so _Base has to be assigned before this
        ' line.
        _Messenger = Me.Base.Messenger

        _BookingKeyValidator = New Validators.IntegerValidator("Validator für Buchungsschlüssel")
        With BookingKeyValidator
            .GeneralMessage = 320
            .BasicType = GetType(Integer)
            .LowerBound = 0
            .UpperBound = 9999
            .ZeroAllowed = True
            .EmptyAllowed = False
        End With
        ' These bounds are only a starting state: every branch of the private Validate that uses
        ' this validator overwrites GeneralMessage, LowerBound, UpperBound and ZeroAllowed before
        ' calling it.
        _AccountValidator = New Validators.IntegerValidator("Kontenvalidator")
        With AccountValidator
            .GeneralMessage = GlobalConstants.MessageIDNone
            .BasicType = GetType(Integer)
            .LowerBound = 1
            .UpperBound = 9999999999L
            .ZeroAllowed = False
            .EmptyAllowed = False
        End With
        ' Accepts 0 to 20 with zero allowed; the failure message gets these bounds as parameters,
        ' formatted with GlobalConstants.AmountFormat.
        _MaxOPItemDifferenceAmountValidator = New Validators.DecimalValidator("MaxDiffAmount")
        With MaxOPItemDifferenceAmountValidator
            .GeneralMessage = 301
            .BasicType = GetType(Decimal)
            .LowerBound = 0
            .UpperBound = 20
            .ZeroAllowed = True
            .EmptyAllowed = False
        End With

    End Sub

#Region "Properties"
    Private ReadOnly Property Messenger() As Messenger
        Get
            Return _Messenger
        End Get
    End Property

    Private ReadOnly Property Session() As Session
        Get
            Return _Session
        End Get
    End Property

    Private ReadOnly Property Base() As Base
        Get
            Return _Base
        End Get
    End Property

    Private ReadOnly Property BookingKeyValidator As Validators.IntegerValidator
        Get
            Return _BookingKeyValidator
        End Get
    End Property

    Private ReadOnly Property AccountValidator As Validators.IntegerValidator
        Get
            Return _AccountValidator
        End Get
    End Property

    Private ReadOnly Property MaxOPItemDifferenceAmountValidator As Validators.DecimalValidator
        Get
            Return _MaxOPItemDifferenceAmountValidator
        End Get
    End Property

    ''' <summary>
    ''' Always reads row 0, so the table needs at least one row, otherwise Rows(0) raises
    ''' IndexOutOfRangeException; row validation and duplicate checks both read this row.
    ''' </summary>
    Friend ReadOnly Property AssistancePartnerSettingsRow As dtsSession.tabAssistancePartnerSettingsRow
        Get
            Return CType(Session.DataSet.tabAssistancePartnerSettings.Rows(0), dtsSession.tabAssistancePartnerSettingsRow)
        End Get
    End Property
#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Runs the field check for every column, so each column name must be handled by the private
    ''' Validate, or its ArgumentException escapes. Any failing column sets the overall MessageID to
    ''' 293 without naming the field or passing parameters; later columns are still checked but
    ''' cannot change that outcome.
    ''' </summary>
    Friend Function Validate(level As ValidationLevels) As Base.ValidateResult
        'Purpose   : Validiert alle Felder der Session.
        'Inputs    : level (ValidationLevels) - Die Stufe, auf der validiert werden soll
        'Liefert   : Ergebnis (Base.ValidateResult) - ErrorMessage etc.

        Dim Result As Base.ValidateResult = New Base.ValidateResult With {.MessageID = GlobalConstants.MessageIDNone, .MsgParams = New String() {}, .InvalidFieldName = "", .LogicObject = Me}

        For Each col As DataColumn In Session.DataSet.tabAssistancePartnerSettings.Columns
            ' ToString gives the same text form a control would supply; a DBNull value becomes an
            ' empty string.
            If Validate(col.ColumnName, AssistancePartnerSettingsRow(col.ColumnName).ToString).MessageID <> GlobalConstants.MessageIDNone Then
                Result.MessageID = 293
            End If
        Next

        Return Result

    End Function

    Friend Function Validate(control As Control, errorProvider As ErrorProvider, showMsg As Boolean) As Base.ValidateResult
        'Purpose   : Validiert ein Control.
        'Inputs    : control (Control) - das zu validierende Control
        '            errorProvider (ErrorProvider) - ErrorProvider, in dem die Fehlermeldung angezeigt werden soll. Ergebnis wird auslösen, wenn Parameter gleich Nothing ist.
        '            showMsg (Boolean) - Über True kann gleichzeitig die Fehlermeldung angezeigt werden.
        'Liefert   : Ergebnis (Base.ValidateResult) - ErrorMessage etc.

        Dim Result As Base.ValidateResult = New Base.ValidateResult With {.MessageID = GlobalConstants.MessageIDNone, .MsgParams = New String() {}, .InvalidFieldName = "", .LogicObject = Me}
        ' Stays False for any control that is neither TextBox nor ComboBox; such a control gets
        ' the default result back and the error provider is left untouched.
        Dim CanBeValidated As Boolean = False
        Dim value As String = ""
        Dim InvalidDataMessage As String = ""

        If control Is Nothing Then Throw New ArgumentException("Control wurde nicht angegeben!")

        If TypeOf (control) Is TextBox Then
            Dim tb As TextBox = DirectCast(control, TextBox)
            CanBeValidated = True
            value = tb.Text
        End If
        If TypeOf (control) Is ComboBox Then
            Dim cb As ComboBox = DirectCast(control, ComboBox)
            CanBeValidated = True
            value = ""
            ' If SelectedValue is Nothing, ToString throws; the empty Catch keeps value as an
            ' empty string, so the field is validated as empty.
            Try
                value = cb.SelectedValue.ToString
            Catch ex As Exception
            End Try
        End If

        If CanBeValidated Then
            ' The field name comes from the control's data property rather than from the control's
            ' own name, and an empty result is treated as a setup error.
            InvalidDataMessage = Universal.GetControlDataProperty(control)
            If InvalidDataMessage = "" Then Throw New ArgumentException("Feldname konnte nicht ermittelt werden!")
            Result = Validate(InvalidDataMessage, value)
            ' Clears any earlier error first, so a control whose value is now valid loses its
            ' error icon.
            If Not errorProvider Is Nothing Then
                errorProvider.SetError(control, "")
                errorProvider.SetIconAlignment(control, ErrorIconAlignment.MiddleLeft)
            End If
            ' Only non-negative message IDs are treated as failures here; the error text and the
            ' optional message box are filled from MsgParams, which hold bounds or account
            ' descriptions.
            If Result.MessageID >= 0 Then
                If Not errorProvider Is Nothing Then errorProvider.SetError(control, Messenger.Message(Result.MessageID).Text(Result.MsgParams))
                If showMsg Then Messenger.Message(Result.MessageID).Show(Result.MsgParams)
            End If
        End If
        Return Result

    End Function

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Because of Option Compare Text, the Select Case matches field names case-insensitively, so
    ''' "settlementaccount" reaches the SettlementAccount branch.
    ''' </summary>
    Private Function Validate(fieldName As String, value As String) As Base.ValidateResult
        'Purpose   : Validiert das Feld fieldName vom Typ des Validators eines Steuerelements.
        'Inputs    : fieldName (String) - Feldname.
        '            value (String) - Zu validierender Wert
        'Liefert   : Ergebnis (Base.ValidateResult) - ErrorMessage etc.
        Dim MessageID As Integer = GlobalConstants.MessageIDNone
        Dim MsgParams As String() = New String() {}

        Select Case fieldName
            Case "DebtorAccount"
                ' DebtorAccount is only range-checked, 0 to 99999999 with zero allowed, and is not
                ' part of the duplicate check.
                With AccountValidator
                    .GeneralMessage = 331
                    .LowerBound = 0
                    .UpperBound = 99999999
                    .EmptyAllowed = False
                    .ZeroAllowed = True
                End With
                If Not AccountValidator.Validate(value) Then
                    MessageID = Convert.ToInt32(AccountValidator.InValidateMessage)
                    MsgParams = {AccountValidator.LowerBound.ToString, AccountValidator.UpperBound.ToString}
                End If
            ' The settlement, discount and clearance branches run the duplicate check only after
            ' the range check passes, so Convert.ToInt32 receives a value the validator accepted.
            ' EmptyAllowed is not set in these branches and keeps its last value, which every
            ' shown configuration sets to False.
            Case "SettlementAccount"
                With AccountValidator
                    .GeneralMessage = 294
                    .LowerBound = 1
                    .UpperBound = 99999999
                    .ZeroAllowed = False
                End With
                If Not AccountValidator.Validate(value) Then
                    MessageID = Convert.ToInt32(AccountValidator.InValidateMessage)
                    MsgParams = {AccountValidator.LowerBound.ToString, AccountValidator.UpperBound.ToString}
                Else
                    Dim r = IsAccountDuplicate(fieldName, Convert.ToInt32(value))
                    If r.MessageID <> GlobalConstants.MessageIDNone Then
                        MessageID = r.MessageID
                        MsgParams = r.MsgParams
                    End If
                End If
            Case "DiscountAccountRegularVATBookingKey"
                ' Uses the constructor settings: 0 to 9999, zero allowed, empty rejected.
                If Not BookingKeyValidator.Validate(value) Then
                    MessageID = Convert.ToInt32(BookingKeyValidator.InValidateMessage)
                    MsgParams = {BookingKeyValidator.LowerBound.ToString, BookingKeyValidator.UpperBound.ToString}
                End If
            Case "DiscountAccountRegularVAT"
                With AccountValidator
                    .GeneralMessage = 295
                    .LowerBound = 1
                    .UpperBound = 99999999
                    .ZeroAllowed = False
                End With
                If Not AccountValidator.Validate(value) Then
                    MessageID = Convert.ToInt32(AccountValidator.InValidateMessage)
                    MsgParams = {AccountValidator.LowerBound.ToString, AccountValidator.UpperBound.ToString}
                Else
                    Dim r = IsAccountDuplicate(fieldName, Convert.ToInt32(value))
                    If r.MessageID <> GlobalConstants.MessageIDNone Then
                        MessageID = r.MessageID
                        MsgParams = r.MsgParams
                    End If
                End If
            Case "ClearanceAccount"
                With AccountValidator
                    .GeneralMessage = 296
                    .LowerBound = 1
                    .UpperBound = 99999999
                    .ZeroAllowed = False
                End With
                If Not AccountValidator.Validate(value) Then
                    MessageID = Convert.ToInt32(AccountValidator.InValidateMessage)
                    MsgParams = {AccountValidator.LowerBound.ToString, AccountValidator.UpperBound.ToString}
                Else
                    Dim r = IsAccountDuplicate(fieldName, Convert.ToInt32(value))
                    If r.MessageID <> GlobalConstants.MessageIDNone Then
                        MessageID = r.MessageID
                        MsgParams = r.MsgParams
                    End If
                End If
            Case "MaxOpenItemDifferenceAmount"
                If Not MaxOPItemDifferenceAmountValidator.Validate(value) Then
                    MessageID = Convert.ToInt32(MaxOPItemDifferenceAmountValidator.InValidateMessage)
                    ' The bounds are formatted as amounts so the message shows them like the
                    ' entered value.
                    MsgParams = {MaxOPItemDifferenceAmountValidator.LowerBound.ToString(GlobalConstants.AmountFormat), MaxOPItemDifferenceAmountValidator.UpperBound.ToString(GlobalConstants.AmountFormat)}
                End If
            Case Else
                ' Unknown names fail loudly, so a new settings column needs its own Case branch
                ' before either public Validate can handle it.
                Throw New ArgumentException("Feld " & fieldName & " nicht bekannt!")
        End Select

        ' InvalidFieldName is set even on success, and MsgParams stay empty when no check failed.
        Return New Base.ValidateResult With {.MessageID = MessageID, .MsgParams = MsgParams, .InvalidFieldName = fieldName, .LogicObject = Me}

    End Function

    ''' <summary>
    ''' Returns MessageID 268 with the two account descriptions when accountNo already sits in
    ''' another checked account column; zero or negative numbers are never compared.
    ''' </summary>
    Private Function IsAccountDuplicate(accountName As String, accountNo As Long) As Base.ValidateResult

        Dim Result As Base.ValidateResult = New Base.ValidateResult With {.MessageID = GlobalConstants.MessageIDNone, .MsgParams = New String() {}}

        If accountNo > 0 Then
            ' Compares the new value against the stored row values of the other accounts that are
            ' checked for duplicates; DebtorAccount and the booking-key column are not among them.
            ' The field being edited is excluded by name, so its own old value never counts as a
            ' duplicate.
            Dim otherAccounts = Session.DataSet.tabAssistancePartnerSettings.Columns.Cast(Of DataColumn).Where(Function(c) {"SettlementAccount", "ClearanceAccount", "DiscountAccountRegularVAT"}.Contains(c.ColumnName) AndAlso c.ColumnName.Trim.ToLower <> accountName.ToLower)
            ' Example: editing ClearanceAccount to 1200 while the row stores SettlementAccount =
            ' 1200 and DiscountAccountRegularVAT = 1300 leaves those two columns in otherAccounts.
            ' Their tuples are (1200, "SettlementAccount") and (1300,
            ' "DiscountAccountRegularVAT"), and FirstOrDefault returns the first of these. When
            ' several columns match, column order decides which one is reported.
            Dim dupAccount = otherAccounts.Select(Function(c) c.ColumnName).ToList.Select(Function(cn) New Tuple(Of Integer, String)(Convert.ToInt32(AssistancePartnerSettingsRow(cn)), cn)).ToList.Where(Function(a) a.Item1 = accountNo).FirstOrDefault

            If Not dupAccount Is Nothing Then
                Result.MessageID = 268
                ' The edited field's description comes first and the conflicting field's second.
                Result.MsgParams = New String() {GetAccountDescription(accountName), GetAccountDescription(dupAccount.Item2)}
            End If
        End If

        Return Result

    End Function

    ''' <summary>
    ''' Receives only the three duplicate-checked column names, from both the edited field and the
    ''' matching column, so the throwing Case Else is not reached on those paths; DebtorAccount has
    ''' no description here.
    ''' </summary>
    Private Function GetAccountDescription(fieldName As String) As String
        Dim ret As String = ""
        Select Case fieldName
            Case "SettlementAccount"
                ret = "Verrechnungskonto"
            Case "ClearanceAccount"
                ret = "Klärungskonto"
            Case "DiscountAccountRegularVAT"
                ret = "Konto gewährte Skonti Regelsteuersatz"
            Case Else
                Throw New ApplicationException("Kontobezeichung für Spalte " & fieldName & " nicht vorhanden!")
        End Select
        Return ret
    End Function

#End Region

End Class
