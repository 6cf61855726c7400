''' <summary>
''' A borderless child form that fills its host and edits the mandate name, mandate number and
''' import, export and protocol folders of one MandateSettings object by binding five text boxes to
''' its MandateSettingsRow. Errors are shown as icons through an ErrorProvider that is passed to
''' MandateSettings.Validate. When the form is first shown, or shown again, the whole control tree
''' is validated and per-field validation is switched on. Hiding the form switches it off. The
''' folder buttons open a folder browser, write the chosen path into their text box and then
''' validate the whole form again.
''' </summary>
Friend Class frmMandateSettings

    '##################################################################################################################### 
    '### Properties 
    '##################################################################################################################### 
    Private WithEvents _MandateSettings As MandateSettings = Nothing

    '################################################################################################################### 
    '### Constructor 
    '################################################################################################################### 
    Friend Sub New(ByVal settings As MandateSettings)

        ' Dieser Aufruf ist für den Designer erforderlich. 
        InitializeComponent()

        ' Initialisierungen nach dem Aufruf InitializeComponent hinzufügen. 
        InitializeIxnoviaForm()

        ' TopLevel must be False before the form can be placed inside another control. Docking it
        ' to fill and removing the border make it behave like a panel.
        Me.TopLevel = False

        Me.Dock = DockStyle.Fill

        Me.FormBorderStyle = FormBorderStyle.None

        Me._MandateSettings = settings

        ' The converter is reached two levels up the settings object's parent chain. It must be
        ' set here, before the next line reads its Messenger.
        Me._Converter = Me._MandateSettings.Parent.Parent

        Me._Messenger = Me._Converter.Messenger

        _ErrorProvider = New ErrorProvider

        ' A steady icon, as a blink rate of 0 gives on .NET; Mono rejects that rate in SetError.
        _ErrorProvider.BlinkStyle = ErrorBlinkStyle.NeverBlink

        ' This runs after _MandateSettings is assigned, because every binding reads its
        ' MandateSettingsRow.
        Me.SetDataBindings()

    End Sub


    '#################################################################################################################### 
    '### Standard-Klassen-Properties 
    '#################################################################################################################### 
    Private _Converter As Base = Nothing
    Private _ErrorProvider As ErrorProvider = Nothing
    Private _Messenger As ixnoviaUniversal.Messenger = Nothing
    ''' <summary>
    ''' Gates the Validating handler. It stays False until the form is shown and goes back to False
    ''' whenever the form is hidden.
    ''' </summary>
    Private _DoValidateEvents As Boolean = False
    ''' <summary>
    ''' Marks the first Shown or VisibleChanged event, which must always validate, whatever the
    ''' current visibility.
    ''' </summary>
    Private _HasShown As Boolean = False


    '##################################################################################################################### 
    '### Form 
    '##################################################################################################################### 
    Private Sub InitializeIxnoviaForm()

        Me.ButtonSelectImportPath.Image = Ixnovia.GUI.Resources.Images32.Directory
        Me.ButtonSelectExportPath.Image = Ixnovia.GUI.Resources.Images32.Directory
        Me.ButtonSelectProtocolPath.Image = Ixnovia.GUI.Resources.Images32.Directory

        Ixnovia.GUI.WinControls.Controls.IxnoviaStandards.SetIxnoviaStandards(Me, True)

    End Sub


    '##################################################################################################################### 
    '### Methoden 
    '##################################################################################################################### 
    Private Sub SetDataBindings()
        'Nicht ändern. Diese Datenbindingen funktionieren.

        With Me.TextBoxMandateName.DataBindings
            ' Clearing first means a second call does not throw, because WinForms rejects a second
            ' binding on the same property.
            .Clear()
            .Add("Text", _MandateSettings.MandateSettingsRow, "MandateName")
        End With

        With Me.TextBoxImportPath.DataBindings
            .Clear()
            .Add("Text", _MandateSettings.MandateSettingsRow, "ImportPath")
        End With

        With Me.TextBoxExportPath.DataBindings
            .Clear()
            .Add("Text", _MandateSettings.MandateSettingsRow, "ExportPath")
        End With

        With Me.TextBoxProtocolPath.DataBindings
            .Clear()
            .Add("Text", _MandateSettings.MandateSettingsRow, "ProtocolPath")
        End With

        With Me.TextBoxMandateNo.DataBindings
            .Clear()
            .Add("Text", _MandateSettings.MandateSettingsRow, "MandateNo")
        End With
    End Sub

    Private Sub ButtonSelectImportPath_Click(sender As Object, e As EventArgs) Handles ButtonSelectImportPath.Click
        SelectPath(Me.TextBoxImportPath)
    End Sub

    Private Sub ButtonSelectExportPath_Click(sender As Object, e As EventArgs) Handles ButtonSelectExportPath.Click
        SelectPath(Me.TextBoxExportPath)
    End Sub

    Private Sub ButtonSelectProtocolPath_Click(sender As Object, e As EventArgs) Handles ButtonSelectProtocolPath.Click
        SelectPath(Me.TextBoxProtocolPath)
    End Sub

    ''' <summary>
    ''' Shared by the three folder buttons. The passed text box both supplies the start folder and
    ''' receives the result.
    ''' </summary>
    Private Sub SelectPath(ByVal textBox As TextBox)

        Dim browser As New FolderBrowserDialog

        ' Legt einen Wert fest, der angibt, ob die Schaltfläche "Neuer Ordner" im Dialogfeld angezeigt wird. 
        browser.ShowNewFolderButton = False

        Dim path As String = textBox.Text.Trim

        ' The browser is preselected only with an existing folder. An empty or unknown path leaves
        ' the dialog at its default.
        If ((path.Length > 0) AndAlso System.IO.Directory.Exists(path)) Then
            browser.SelectedPath = path
        End If

        ' Zeigt das Dialogfeld als modal mit dem aktuellen Fenster als Besitzer an. 
        If (browser.ShowDialog = Windows.Forms.DialogResult.OK) Then

            textBox.Text = browser.SelectedPath

            textBox.Focus()

            ' Assigning Text in code does not raise Validating, so the whole form is validated
            ' here to refresh the error icons.
            Me.ValidateForm(Nothing)

        End If

        ' Führt anwendungsspezifische Aufgaben im Zusammenhang mit dem Freigeben, Zurückgeben oder Zurücksetzen von nicht verwalteten Ressourcen aus. 
        browser.Dispose()

    End Sub

    Private Sub Textbox_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBoxMandateNo.Validating, TextBoxExportPath.Validating, TextBoxImportPath.Validating, TextBoxMandateName.Validating, TextBoxProtocolPath.Validating

        ' Cancel is kept False, so focus can always leave a field. Errors only appear as
        ' ErrorProvider icons.
        e.Cancel = False

        If (Me._DoValidateEvents) Then

            Me.ValidateField(sender)

        End If

    End Sub

    ''' <summary>
    ''' Example: the first event sets _HasShown and validates. A later event while Visible is True
    ''' validates again. A later event while hidden skips validation and sets _DoValidateEvents to
    ''' False.
    ''' </summary>
    Private Sub frmMandateSettings_Shown_Visible_Changed(sender As Object, e As EventArgs) Handles MyBase.Shown, MyBase.VisibleChanged

        Dim validate As Boolean = True

        ' Entscheide, ob das Formular gerade angezeigt wird 
        If Not (Me._HasShown) Then

            Me._HasShown = True

        ElseIf Not (Me.Visible) Then

            validate = False

        End If

        If (validate) Then

            Me.ValidateForm(Nothing)

            Me._DoValidateEvents = True

        Else

            Me._DoValidateEvents = False

        End If

    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first, starting at the form when Nothing is passed. Each
    ''' control, containers included, is handed to Validate with False, and the results are ignored.
    ''' </summary>
    Private Sub ValidateForm(ByVal controls As Control.ControlCollection)

        If (controls Is Nothing) Then
            controls = Me.Controls
        End If

        For Each ctrl As Control In controls

            Me._MandateSettings.Validate(ctrl, Me._ErrorProvider, False)

            If (ctrl.Controls IsNot Nothing) Then

                Me.ValidateForm(ctrl.Controls)

            End If

        Next

    End Sub


    ' Liefert einen Wert, der angibt, ob das Control ohne Validation-Fehler verlassen werden kann. 
    Private Function ValidateField(ByVal sender As Object) As Boolean

        Dim isValid As Boolean = True

        If (sender IsNot Nothing) Then

            If (TypeOf (sender) Is Control) Then

                Dim ctrl As Control = DirectCast(sender, Control)

                ' Single-field validation passes True, unlike the form-wide pass. The field counts
                ' as valid only when the returned MessageID equals MessageIDNone.
                Dim rValue As Base.ValidateResult = Me._MandateSettings.Validate(ctrl, Me._ErrorProvider, True)

                If (rValue.MessageID <> GlobalConstants.MessageIDNone) Then

                    isValid = False

                End If

            End If

        End If

        ' A sender that is Nothing or is not a Control is reported as valid.
        Return isValid

    End Function

End Class
