' Dialog that asks for a payment date and, when the caller requires it, a settlement number, and
' returns both through read-only output properties. The constructor decides whether the settlement
' fields are visible. The OK handler validates the input; on failure it shows a message through
' the supplied messenger and keeps the dialog open, and it closes with OK only after the values
' are stored. Callers should read PaymentDate and SettlementNo only after an OK result.
Imports ixnoviaUniversal

Friend Class dlgPaymentDate


#Region "Declarations"

    Private _SettlementNoRequired As Boolean = False
    Private _Messenger As Messenger


    'Output
    Private _PaymentDate As Date
    Private _SettlementNo As String

#End Region

#Region "Constructor"
    Friend Sub New(messenger As Messenger, settlementNoRequired As Boolean)

        MyBase.New

        'Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        _Messenger = messenger
        TextBoxPaymentDate.Text = ""
        LabelSettlementNr.Visible = False
        TextBoxSettlementNr.Visible = False

        _SettlementNoRequired = settlementNoRequired
        If settlementNoRequired Then
            LabelSettlementNr.Visible = True
            TextBoxSettlementNr.Visible = True
        End If


        CenterToParent()

    End Sub
#End Region

#Region "Properties"
    Private ReadOnly Property SettlementNoRequired As Boolean
        Get
            Return _SettlementNoRequired
        End Get
    End Property
    Private ReadOnly Property Messenger As Messenger
        Get
            Return _Messenger
        End Get
    End Property

#End Region

#Region "Output"

    Friend ReadOnly Property PaymentDate As Date
        Get
            Return _PaymentDate
        End Get
    End Property

    Friend ReadOnly Property SettlementNo As String
        Get
            Return _SettlementNo
        End Get
    End Property
#End Region

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim d As Date
        Dim msgNo As Integer
        ' An empty parameter array, since the messages shown here take no arguments.
        Dim msgParams(-1) As String
        Dim s As String

        s = TextBoxPaymentDate.Text.Trim

        ' This message number is the default and is cleared only when the trimmed text is
        ' non-empty and parses as a date; for example, blank input keeps 271.
        msgNo = 271
        If s.Length > 0 Then
            If DateTime.TryParse(TextBoxPaymentDate.Text, d) Then
                msgNo = GlobalConstants.MessageIDNone
                ' The time part is dropped, so only the calendar date is returned.
                _PaymentDate = d.Date
            End If
        End If

        If SettlementNoRequired Then
            ' The settlement number is checked only after the date has passed, so at most one
            ' message is shown per click.
            If msgNo = GlobalConstants.MessageIDNone Then
                s = TextBoxSettlementNr.Text.Trim
                If s.Length = 0 Then
                    msgNo = 328
                Else
                    _SettlementNo = s
                End If
            End If
        End If

        If msgNo <> GlobalConstants.MessageIDNone Then
            Messenger.Message(msgNo).Show(msgParams)
            Exit Sub
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
