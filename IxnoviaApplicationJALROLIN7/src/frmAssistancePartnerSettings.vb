' Hosts the assistance-partner settings as a borderless form docked inside another container, with
' six text boxes bound directly to the settings row so edits go straight into it. Checking is done
' by the settings object itself: the first time the form is shown it checks every control once,
' and after that each box is checked as the user leaves it. The DoValidateEvents flag, set in the
' Shown handler, decides whether the Validating handler does any checking.
Option Explicit On
Option Strict On

Imports Ixnovia.GUI.WinControls.Controls

Public Class frmAssistancePartnerSettings
    Private _Base As Base
    Private _Session As Session
    Private _AssistancePartnerSettings As AssistancePartnerSettings
    Private _Messenger As ixnoviaUniversal.Messenger
    Private _ErrorProvider As ErrorProvider
    Private _DoValidateEvents As Boolean = False
    Private _HasShown As Boolean = False

    ''' <summary>
    ''' Order matters here: the settings field must be set before SetDataBindings, which reads the
    ''' row through the AssistancePartnerSettings property.
    ''' </summary>
    Friend Sub New(session As Session)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        IxnoviaStandards.SetIxnoviaStandards(Me, True)
        ' With TopLevel off, the form can be added as a child control and fills its host.
        Me.TopLevel = False
        Me.Dock = DockStyle.Fill
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        _Session = session
        _Base = session.Parent
        _AssistancePartnerSettings = session.AssistancePartnerSettings
        _Messenger = Me.Base.Messenger
        _ErrorProvider = New ErrorProvider
        ' A steady icon, as a blink rate of 0 gives on .NET; Mono rejects that rate in SetError.
        _ErrorProvider.BlinkStyle = ErrorBlinkStyle.NeverBlink
        SetDataBindings()
    End Sub

    Private Sub SetDataBindings()
        With Me.TextboxDebtorAccount.DataBindings
            ' Clearing first lets this method run again without adding a second binding to the
            ' same Text property, which would throw.
            .Clear()
            .Add("Text", Me.AssistancePartnerSettings.AssistancePartnerSettingsRow, "DebtorAccount")
        End With
        With Me.TextBoxSettlementAccount.DataBindings
            .Clear()
            .Add("Text", Me.AssistancePartnerSettings.AssistancePartnerSettingsRow, "SettlementAccount")
        End With
        With Me.TextBoxClearanceAccount.DataBindings
            .Clear()
            .Add("Text", Me.AssistancePartnerSettings.AssistancePartnerSettingsRow, "ClearanceAccount")
        End With
        With Me.TextBoxDiscountAccountRegularVATBookingKey.DataBindings
            .Clear()
            .Add("Text", Me.AssistancePartnerSettings.AssistancePartnerSettingsRow, "DiscountAccountRegularVATBookingKey")
        End With
        With Me.TextBoxDiscountAccount.DataBindings
            .Clear()
            .Add("Text", Me.AssistancePartnerSettings.AssistancePartnerSettingsRow, "DiscountAccountRegularVAT")
        End With
        With Me.TextBoxMaxOpenItemDifferenceAmount.DataBindings
            .Clear()
            ' Formatting is enabled, so the amount is shown in GlobalConstants.AmountFormat, a
            ' database null appears as 0, and the row is updated on every keystroke rather than
            ' when the box loses focus.
            .Add("Text", Me.AssistancePartnerSettings.AssistancePartnerSettingsRow, "MaxOpenItemDifferenceAmount", True, DataSourceUpdateMode.OnPropertyChanged, 0, GlobalConstants.AmountFormat)
        End With
    End Sub


    Private ReadOnly Property Base() As Base
        Get
            Return _Base
        End Get
    End Property

    Private ReadOnly Property Session() As Session
        Get
            Return _Session
        End Get
    End Property

    Private ReadOnly Property AssistancePartnerSettings() As AssistancePartnerSettings
        Get
            Return _AssistancePartnerSettings
        End Get
    End Property

    Private ReadOnly Property Messenger() As ixnoviaUniversal.Messenger
        Get
            Return _Messenger
        End Get
    End Property

    Private ReadOnly Property ErrorProvider() As ErrorProvider
        Get
            Return _ErrorProvider
        End Get
    End Property

    Private Property DoValidateEvents() As Boolean
        Get
            Return _DoValidateEvents
        End Get
        Set(ByVal Value As Boolean)
            _DoValidateEvents = Value
        End Set
    End Property

    Private Property HasShown() As Boolean
        Get
            Return _HasShown
        End Get
        Set(ByVal Value As Boolean)
            _HasShown = Value
        End Set
    End Property

    Private Sub TextBoxesValidating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextboxDebtorAccount.Validating, TextBoxSettlementAccount.Validating, TextBoxClearanceAccount.Validating, TextBoxDiscountAccountRegularVATBookingKey.Validating, TextBoxDiscountAccount.Validating, TextBoxMaxOpenItemDifferenceAmount.Validating
        ' The event is never cancelled, so an invalid value only raises an error icon and focus
        ' can still leave the box.
        e.Cancel = False
        If Me.DoValidateEvents Then
            Me.ValidateField(sender)
        End If
    End Sub

    Private Sub frmAssistancePartnerSettings_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Validation is skipped only on a repeated Shown while the form is hidden; the first Shown
        ' always validates.
        Dim do_Validate_Form As Boolean = True
        If Me.HasShown = False Then
            Me.HasShown = True
        Else
            If Me.Visible = False Then 'ausgeblendet Modal Dialog
                do_Validate_Form = False
            End If
        End If
        If do_Validate_Form Then
            ValidateForm(Nothing)
            ' Field checks are switched on only after the full pass, so Validating events fired
            ' before the form is first shown do nothing.
            _DoValidateEvents = True
        Else
            Me.DoValidateEvents = False
        End If
    End Sub


    Private Sub ValidateForm(ByVal controls As Control.ControlCollection)
        If controls Is Nothing Then
            controls = Me.Controls
        End If
        ' Every control is passed to Validate, including containers and labels, and then its
        ' children are walked recursively, so nested boxes are reached.
        For Each cont As Control In CType(controls, Control.ControlCollection)
            Me.AssistancePartnerSettings.Validate(cont, Me.ErrorProvider, False)
            If cont.Controls Is Nothing Then
            Else
                ValidateForm(cont.Controls)
            End If
        Next
    End Sub

    Private Function ValidateField(ByVal sender As Object) As Boolean
        Dim isValid As Boolean = True
        If sender Is Nothing Then
        Else
            If TypeOf sender Is Control Then 'Label z.B.
                ' The third argument is True here but False in ValidateForm. A result whose
                ' MessageID is not MessageIDNone makes this return False; a null or non-control
                ' sender returns True.
                If Me.AssistancePartnerSettings.Validate(CType(sender, Control), Me.ErrorProvider, True).MessageID = GlobalConstants.MessageIDNone Then 'Gültiger Wert
                Else
                    isValid = False
                End If
            End If
        End If
        Return isValid
    End Function

End Class
