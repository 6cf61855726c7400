' A dialog that edits the SQL Server connection settings of one GeneralSettingsRow through data
' bindings on six text boxes. The constructor accepts the row's pending changes as a baseline and
' binds the boxes. Shown turns on validation and decrypts the credentials for display, and Closing
' encrypts them again. Each box's Validating event passes the box to GeneralSettings.Validate,
' which marks it on the shared ErrorProvider. OK commits the row only when every child validates,
' and Cancel rolls it back to the baseline.
Imports System.ComponentModel
Imports System.Windows
Imports Ixnovia.GUI.WinControls.Controls

Friend Class frmGeneralSettings

    ''' <summary>
    ''' Supplies the bound row, the validation, the credential encryption and, through Parent, the
    ''' Messenger and DataPath.
    ''' </summary>
    Private _GeneralSettings As GeneralSettings = Nothing
    Private _Messenger As ixnoviaUniversal.Messenger = Nothing
    Private _ErrorProvider As System.Windows.Forms.ErrorProvider = Nothing

    Friend Sub New(ByVal logicObject As GeneralSettings)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        IxnoviaStandards.SetIxnoviaStandards(Me, True)

        Me.TopLevel = True
        Me.Dock = DockStyle.Fill
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle

        ' Add any initialization after the InitializeComponent() call.
        _GeneralSettings = logicObject
        _Messenger = _GeneralSettings.Parent.Messenger

        ' The values accepted here are the baseline that Cancel_Button_Click's RejectChanges
        ' restores.
        _GeneralSettings.GeneralSettingsRow.AcceptChanges()

        _ErrorProvider = New ErrorProvider
        ' A steady icon, as a blink rate of 0 gives on .NET; Mono rejects that rate in SetError.
        _ErrorProvider.BlinkStyle = ErrorBlinkStyle.NeverBlink

        Me.DialogResult = Windows.Forms.DialogResult.OK

        ButtonTestSQLConnection.Image = Ixnovia.GUI.Resources.Images32.Assistant

        SetDataBindings()
    End Sub

    ''' <summary>
    ''' The bindings use the default update mode, OnValidation, so a typed value reaches the row
    ''' only when its box validates.
    ''' </summary>
    Private Sub SetDataBindings()
        ' Realized per data bindings

        Me.txtSQLUserName.DataBindings.Add("Text", _GeneralSettings.GeneralSettingsRow, "SQLUserName")
        Me.txtSQLPassword.DataBindings.Add("Text", _GeneralSettings.GeneralSettingsRow, "SQLPassword")

        Me.txtSQLServerName.DataBindings.Add("Text", _GeneralSettings.GeneralSettingsRow, "SQLServerName")
        Me.txtSQLServerDatabaseName.DataBindings.Add("Text", _GeneralSettings.GeneralSettingsRow, "SQLServerDatabaseName")
        Me.txtSQLSeverTimeout.DataBindings.Add("Text", _GeneralSettings.GeneralSettingsRow, "SQLServerTimeout")
        Me.txtSQLserverPort.DataBindings.Add("Text", _GeneralSettings.GeneralSettingsRow, "SQLServerPort")
    End Sub

    ''' <summary>
    ''' Stays False until the form is shown, so Validating events raised while the form is built and
    ''' bound do nothing.
    ''' </summary>
    Private _DoValidateEvents As Boolean = False
    Private Sub frmGeneralSettings_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        _DoValidateEvents = True
        Me.CenterToScreen()
        ' Encrypted passwords is saved in database
        ' Show password/username unencrypted in GUI
        _GeneralSettings.DecryptCredentials()
        ' Refresh values in textbox
        Me.txtSQLUserName.DataBindings(0).ReadValue()
        Me.txtSQLPassword.DataBindings(0).ReadValue()
        ' Set Path
        Me.DataBasePath.Text = _GeneralSettings.Parent.DataPath
    End Sub

    Friend ReadOnly Property LogicObject() As GeneralSettings
        Get
            Return _GeneralSettings
        End Get
    End Property

    Friend Sub AcceptChanges()
        _GeneralSettings.AcceptChanges()
    End Sub
    Friend Sub RejectChanges()
        _GeneralSettings.RejectChanges()
    End Sub
    Friend Event ESCPressed()

    Private Sub ButtonTestSQLConnection_Click(sender As Object, e As EventArgs) Handles ButtonTestSQLConnection.Click
        ' The whole object is validated at Edit level first, and any message ID other than
        ' MessageIDNone stops the test before it tries a connection.
        If _GeneralSettings.Validate(ValidationLevels.Edit).MessageID <> GlobalConstants.MessageIDNone Then
            _Messenger.Message(322).Show()
        Else
            Try
                ' A True result shows message 324 and False shows 325. An exception shows 326 with
                ' the exception's text as its parameter.
                If _GeneralSettings.TestSQLConnection(False) = True Then
                    _Messenger.Message(324).Show()
                Else
                    _Messenger.Message(325).Show()
                End If
            Catch ex As Exception
                _Messenger.Message(326).Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub txtControls_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSQLServerDatabaseName.Validating, txtSQLServerName.Validating, txtSQLPassword.Validating, txtSQLSeverTimeout.Validating, txtSQLserverPort.Validating, txtSQLUserName.Validating
        e.Cancel = False
        Dim isValid As Boolean = True

        ' Before Shown, or with no sender, the handler returns with Cancel still False, so focus
        ' can move freely.
        If _DoValidateEvents = False Then isValid = False
        If sender Is Nothing Then isValid = False
        If isValid = False Then
            Exit Sub
        End If

        ' Every control this handler is wired to is a TextBox, so the cast holds.
        Dim validation As Base.ValidateResult = _GeneralSettings.Validate(CType(sender, System.Windows.Forms.TextBox), _ErrorProvider, True)

        If (validation.MessageID <> GlobalConstants.MessageIDNone) Then
            _Messenger.Message(validation.MessageID).Show(validation.MsgParams)
            ' Cancelling keeps focus in the box. It also makes ValidateChildren return False,
            ' which keeps OK from closing the form.
            e.Cancel = True
        End If
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' ValidateChildren raises Validating for each child. Validating also pushes the bound text
        ' into the row before AcceptChanges commits it.
        If (ValidateChildren = True) Then
            _GeneralSettings.GeneralSettingsRow.AcceptChanges()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Restores the values accepted last, either in the constructor or by an earlier OK.
        _GeneralSettings.GeneralSettingsRow.RejectChanges()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Walks a control collection, using the form's own collection when Nothing is passed, and
    ''' checks each control with IsFormValid. Its return is the ID from the last control in that
    ''' collection that reported one, or MessageIDNone.
    ''' </summary>
    Private Function SetErrors(ByVal controls As Control.ControlCollection) As Integer
        Dim error_MessageID As Integer = GlobalConstants.MessageIDNone
        Dim isValid As Boolean = True

        If _DoValidateEvents = False Then isValid = False

        If isValid = True Then
            If controls Is Nothing Then
                controls = Me.Controls
            End If

            For Each c As Control In controls
                Dim elementError_MessageID As Integer = IsFormValid(False, c)

                If elementError_MessageID <> GlobalConstants.MessageIDNone Then
                    error_MessageID = elementError_MessageID
                End If

                ' Containers are descended into, so nested text boxes also get their ErrorProvider
                ' marks.
                If c.Controls IsNot Nothing AndAlso c.Controls.Count > 0 Then
                    SetErrors(c.Controls)
                End If
            Next
        End If
        Return error_MessageID
    End Function

    ''' <summary>
    ''' Only TextBox and CheckBox controls are checked. The control is validated first, and only if
    ''' it passes is the whole object checked at Edit level. For example, a valid box returns the
    ''' Edit-level ID, while an invalid one returns its own ID.
    ''' </summary>
    Private Function IsFormValid(ByVal showMsg As Boolean, ByVal control As Control) As Integer
        Dim error_MessageID As Integer = GlobalConstants.MessageIDNone
        Dim isValid As Boolean = True

        If _DoValidateEvents = False Then
            isValid = False
        End If

        If isValid = True Then
            If TypeOf control IsNot TextBox And TypeOf control IsNot CheckBox Then
                isValid = False
            End If
        End If

        If isValid = True Then
            error_MessageID = _GeneralSettings.Validate(control, _ErrorProvider, showMsg).MessageID
            If error_MessageID <> GlobalConstants.MessageIDNone Then
                isValid = False
            End If
        End If

        If isValid = True Then
            error_MessageID = _GeneralSettings.Validate(ValidationLevels.Edit).MessageID
        End If
        Return error_MessageID
    End Function

    ''' <summary>
    ''' Runs on every close, whether it comes from OK or from Cancel.
    ''' </summary>
    Private Sub frmGeneralSettings_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        _GeneralSettings.EncryptCredentials()
        ' The fields re-read the encrypted values, or Mono's validation on close writes the plain
        ' text back into the row.
        Me.txtSQLUserName.DataBindings(0).ReadValue()
        Me.txtSQLPassword.DataBindings(0).ReadValue()
    End Sub
End Class
