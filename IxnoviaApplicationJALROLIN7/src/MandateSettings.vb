' Wraps the single row of the session's mandate-settings table. It exposes that row, validates its
' fields either all together or one bound control at a time, and reports changes of mandate number
' or name back to the Session. Both internal Validate entry points funnel into the private
' per-field Validate, which maps a column name to a Messenger message ID. The constructor reads
' Parent, Messenger and the DataSet from the session straight away, so these must be set before
' construction. Under Option Compare Text, the column-name Select Case ignores case.
Option Compare Text

Friend Class MandateSettings

#Region "Objektvariablen"

    Private WithEvents DtMandateSettings As dtsSession.tabMandateSettingsDataTable
    Private _Base As Base
    Private _Session As Session

    Private _Messenger As ixnoviaUniversal.Messenger
    ''' <summary>
    ''' One shared instance serves all three path columns; its GeneralMessage is reset before each
    ''' use.
    ''' </summary>
    Private _PathValidator As ixnoviaUniversal.Validators.PathValidator
    ''' <summary>
    ''' Its bounds and flags are set again each time MandateNo is validated.
    ''' </summary>
    Private _MandateNoValidator As ixnoviaUniversal.Validators.IntegerValidator

#End Region

#Region "Properties"

    Private ReadOnly Property Base As Base
        Get
            Return _Base
        End Get
    End Property

    Private ReadOnly Property Session As Session
        Get
            Return _Session
        End Get
    End Property

    Private ReadOnly Property Messenger As ixnoviaUniversal.Messenger
        Get
            Return _Messenger
        End Get
    End Property

    Private ReadOnly Property PathValidator As ixnoviaUniversal.Validators.PathValidator
        Get
            Return _PathValidator
        End Get
    End Property

    Private ReadOnly Property MandateNoValidator As ixnoviaUniversal.Validators.IntegerValidator
        Get
            Return _MandateNoValidator
        End Get
    End Property

#End Region

    Friend Sub New(parentSession As Session)
        _Session = parentSession
        _Base = parentSession.Parent
        _Messenger = Me.Base.Messenger
        Me.DtMandateSettings = Me.Session.DataSet.tabMandateSettings
        AddHandler Me.DtMandateSettings.ColumnChanged, AddressOf dtMandateSettings_ColumnChanged
        _PathValidator = New ixnoviaUniversal.Validators.PathValidator("Pfade")
        ' An empty value fails every path column: import, export and protocol.
        _PathValidator.EmptyAllowed = False
        _MandateNoValidator = New ixnoviaUniversal.Validators.IntegerValidator("MandanteNo")
        _MandateNoValidator.BasicType = GetType(Integer)
    End Sub

    Friend ReadOnly Property Parent As Session
        Get
            Return Me.Session
        End Get
    End Property

    ''' <summary>
    ''' Always row 0, so the table must hold at least one row; with none, the Rows indexer throws.
    ''' </summary>
    Friend ReadOnly Property MandateSettingsRow As dtsSession.tabMandateSettingsRow
        Get
            Return Me.Session.DataSet.tabMandateSettings.Rows(0)
        End Get
    End Property

    ''' <summary>
    ''' Checks every column of the row. Any failing field sets the overall message to 140, while
    ''' MsgParams and InvalidFieldName stay empty, so the caller learns only that something failed.
    ''' A column without a Case in the private Validate throws, so adding a column to the table
    ''' needs a new Case there.
    ''' </summary>
    Friend Function Validate(level As ValidationLevels) As Base.ValidateResult
        Dim result As New Base.ValidateResult
        Dim actValue As String
        result.MessageID = GlobalConstants.MessageIDNone
        result.MsgParams = {}
        result.InvalidFieldName = ""
        result.LogicObject = Me
        For Each col As Data.DataColumn In Me.Session.DataSet.tabMandateSettings.Columns
            actValue = MandateSettingsRow(col.ColumnName).ToString
            Dim validateResult As Base.ValidateResult = Me.Validate(col.ColumnName, actValue)
            If validateResult.MessageID <> GlobalConstants.MessageIDNone Then result.MessageID = 140
        Next
        Return result
    End Function

    ''' <summary>
    ''' Only TextBox and ComboBox are validated; for any other control the empty result comes back
    ''' unchanged. A Nothing control throws.
    ''' </summary>
    Friend Function Validate(control As Windows.Forms.Control, errorProvider As Windows.Forms.ErrorProvider, showMsg As Boolean) As Base.ValidateResult
        Dim result As New Base.ValidateResult
        result.MessageID = GlobalConstants.MessageIDNone
        result.MsgParams = {}
        result.InvalidFieldName = ""
        result.LogicObject = Me
        Dim canValidate As Boolean = False
        Dim actValue As String = ""
        Dim actFieldName As String = ""

        If control Is Nothing Then
            Throw New ArgumentException("Control wurde nicht angegeben!")
        End If

        If TypeOf (control) Is Windows.Forms.TextBox Then
            Dim tb As Windows.Forms.TextBox = DirectCast(control, Windows.Forms.TextBox)
            canValidate = True
            actValue = tb.Text
        End If

        If TypeOf (control) Is Windows.Forms.ComboBox Then
            Dim cb As Windows.Forms.ComboBox = DirectCast(control, Windows.Forms.ComboBox)
            canValidate = True
            actValue = ""
            ' When SelectedValue is Nothing, ToString throws, the exception is swallowed and the
            ' value stays empty.
            Try
                actValue = cb.SelectedValue.ToString
            Catch ex As Exception
            End Try
        End If

        If canValidate Then
            ' The field name comes from the control's data binding; an unbound control ends in an
            ' ArgumentException.
            actFieldName = Universal.GetControlDataProperty(control)
            If actFieldName = "" Then Throw New ArgumentException("Feldname konnte nicht ermittelt werden!")
            result = Me.Validate(actFieldName, actValue)
            ' The old error is cleared first, so a field that is now valid loses its icon.
            If errorProvider IsNot Nothing Then
                errorProvider.SetError(control, "")
                errorProvider.SetIconAlignment(control, Windows.Forms.ErrorIconAlignment.MiddleLeft)
            End If
            ' A message ID of zero or more counts as a failure: its text goes to the error
            ' provider and, when showMsg is set, the message is also shown through the Messenger.
            If result.MessageID >= 0 Then
                If errorProvider IsNot Nothing Then errorProvider.SetError(control, Messenger.Message(result.MessageID).Text(result.MsgParams))
                If showMsg Then Messenger.Message(result.MessageID).Show(result.MsgParams)
            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' Maps one column and its value to a result. MandateID is accepted unchecked, and unknown
    ''' names throw.
    ''' </summary>
    Private Function Validate(fieldName As String, value As String) As Base.ValidateResult
        Dim message As Integer = GlobalConstants.MessageIDNone
        Dim msgParams() As String = {}
        Select Case fieldName
            Case "MandateID"
                '-- Wird automatisch vergeben
            Case "MandateName"
                If value.Trim.Length = 0 Then
                    message = 116 '-- Die Bezeichnung wurde nicht erfasst.
                End If
            Case "MandateNo"
                ' Allowed range is 1 to 999999. For example, "0" fails because zero is disallowed,
                ' and "1000000" fails the upper bound.
                Dim actLower As Integer = 1
                Dim actUpper As Integer = 999999
                With Me.MandateNoValidator
                    .EmptyAllowed = False
                    .ZeroAllowed = False
                    .LowerBound = actLower
                    .UpperBound = actUpper
                    .GeneralMessage = 43
                End With
                If Not Me.MandateNoValidator.Validate(value) Then
                    message = Me.MandateNoValidator.InValidateMessage
                    ' ReDim to 2 creates three slots; only the first two are filled, with "1" and
                    ' "999999" for the message text.
                    ReDim msgParams(2)
                    msgParams(0) = actLower.ToString
                    msgParams(1) = actUpper.ToString
                End If
            Case "ImportPath"
                ' The message is set before validating, so a failure reports the right path: 118
                ' for import, 119 for export, 248 for protocol.
                Me.PathValidator.GeneralMessage = 118 '-- Der angegebene Pfad für den Import der Dateien ist ungültig!"
                If Not Me.PathValidator.Validate(value) Then message = Me.PathValidator.InValidateMessage

            Case "ExportPath"
                Me.PathValidator.GeneralMessage = 119 '-- Der angegebene Pfad für den Export der Dateien ist ungültig!
                If Not Me.PathValidator.Validate(value) Then message = Me.PathValidator.InValidateMessage
            Case "ProtocolPath"
                Me.PathValidator.GeneralMessage = 248 '--  Der angegebene Pfad zum Ablegen der Protokolldateien ist ungültig!
                If Not Me.PathValidator.Validate(value) Then message = Me.PathValidator.InValidateMessage

            Case Else
                Throw New ArgumentException("Feld " & fieldName & " nicht bekannt!")
        End Select
        Return New Base.ValidateResult With {.MessageID = message, .MsgParams = msgParams, .InvalidFieldName = fieldName, .LogicObject = Me}
    End Function

    ''' <summary>
    ''' Passes a change on to the Session only for MandateNo or MandateName, only for a row that
    ''' DataSetHelper.IsActiveRow accepts, and only when row 0's current value is not Equal to the
    ''' proposed value.
    ''' </summary>
    Private Sub dtMandateSettings_ColumnChanged(sender As Object, e As DataColumnChangeEventArgs) Handles DtMandateSettings.ColumnChanged
        Dim canRaise As Boolean = True
        If e.Row Is Nothing Then canRaise = False
        If canRaise AndAlso Not DataSetHelper.IsActiveRow(e.Row) Then canRaise = False
        If canRaise Then
            Select Case e.Column.ColumnName
                Case DtMandateSettings.MandateNoColumn.ColumnName, DtMandateSettings.MandateNameColumn.ColumnName
                Case Else
                    canRaise = True
            End Select
        End If
        If canRaise AndAlso Not Me.MandateSettingsRow(e.Column, DataRowVersion.Current).Equals(e.ProposedValue) Then
            Select Case e.Column.ColumnName
                Case DtMandateSettings.MandateNoColumn.ColumnName, DtMandateSettings.MandateNameColumn.ColumnName
                    ' Both values are read from the changed row, so the session event always
                    ' carries the number and the name together.
                    Dim mandantenDataRow As dtsSession.tabMandateSettingsRow = e.Row
                    Me.Session.OnMandateSettingsChanged(mandantenDataRow.MandateNo, mandantenDataRow.MandateName)
            End Select
        End If
    End Sub

End Class
