' Main window: a tree of mandate pages on the left, the page for the selected node on the right,
' and a toolbar for choosing, adding and deleting mandates, converting an import file, saving,
' settings and help. The Base object is created on the first Shown event and supplies the
' messenger, the mandate list behind the toolbar combobox, and the Session of the open mandate;
' _Session is only ever assigned from _Base.Session. Mandate switches run through ShowMandate or
' AddMandate, which move the MandateSettingsChanged handler to the new session, rebuild the tree
' and show the first node's form through LoadPanel. _DoMandateCbxEvents is cleared around
' programmatic combobox changes so the selection handlers ignore them, and _FormIsClosing silences
' them during shutdown. Option Compare Text makes every string = and <> in this class
' case-insensitive.
Option Compare Text

Imports System.IO
Imports ixnovia.Universal
Imports Ixnovia.Universal.XMLHelper
Imports Ixnovia.GUI.WinControls
Imports Ixnovia.GUI.TabSortComboBox.Types
Imports Ixnovia.GUI.TabSortComboBox
Imports Ixnovia.GUI.TabSortComboBox.TabSortComboBox
Imports Ixnovia.GUI.SplashScreen

Public Class frmMain

#Region "private attributes"
	''' <summary>
	''' Created in frmMain_Shown rather than in the constructor, so most handlers assume the form
	''' has already been shown.
	''' </summary>
	Private _Base As Base = Nothing
	''' <summary>
	''' Session of the open mandate, or Nothing when none is open; ShowControls enables Delete and
	''' Convert only when it holds a real mandate ID.
	''' </summary>
	Private _Session As Session = Nothing
	''' <summary>
	''' Inner ComboBox of the toolstrip host, captured in LoadMandateCombobox; WithEvents binds the
	''' handlers below to it.
	''' </summary>
	Private WithEvents _MandateInnerCbx As ComboBox
	Private WithEvents _MainTreeview As MainTreeview = Nothing
	Private _Messenger As ixnoviaUniversal.Messenger = Nothing
	Private _FrmInternalFunction As frmInternalFunctions = Nothing
	Private _FrmEmpty As frmEmpty = Nothing
	''' <summary>
	''' Set only after a startup that did not throw; Save does nothing until then.
	''' </summary>
	Private _IsInitialized As Boolean = False
	Private _HasShown As Boolean = False
	''' <summary>
	''' Set in FormClosing before teardown so tree selection and combobox commits stop loading
	''' pages.
	''' </summary>
	Private _FormIsClosing As Boolean = False
	''' <summary>
	''' When False, the combobox handlers ignore input; callers save and restore it around code that
	''' changes the selection or reloads the list.
	''' </summary>
	Private _DoMandateCbxEvents As Boolean = True
	Private _IsEmergencyExit As Boolean = False
	''' <summary>
	''' Together with _IsEmergencyExit, decides in FormClosing whether Base is saved and disposed.
	''' </summary>
	Private _SaveDataWhenClosing As Boolean = True
	Private _DoSessionEvents As Boolean = True
#End Region

#Region "constructors"

	Public Sub New()
		' Dieser Aufruf ist für den Designer erforderlich.
		InitializeComponent()

		' Only visual setup happens here; Base, the session and the mandate list are created in
		' frmMain_Shown.
		Me.TopLevel = True
		Me.WindowState = FormWindowState.Maximized

		Me.InitializeIxnoviaForm()

		' The tree fills the left pane; page forms are later hosted in the right pane by
		' LoadPanel.
		_MainTreeview = New MainTreeview
		Me.SplitContainer1.Panel1.Controls.Add(_MainTreeview)
		_MainTreeview.Dock = DockStyle.Fill

	End Sub

#End Region

#Region "initialisation"

	Private Sub InitializeIxnoviaForm()
		' Assigns the toolbar icons, then applies the shared form standards to the whole form.
		Me.ToolStripButtonConvertSettlementReport.Image = Ixnovia.GUI.Resources.Images32.Convert
		Me.ToolStripButtonQuit.Image = Ixnovia.GUI.Resources.Images32.Close
		Me.ToolStripButtonSave.Image = Ixnovia.GUI.Resources.Images32.Save
		Me.ToolStripButtonNewMandate.Image = Ixnovia.GUI.Resources.Images32.New
		Me.ToolStripButtonGeneralSettings.Image = Ixnovia.GUI.Resources.Images32.Settings
		Me.ToolStripButtonDeleteMandante.Image = Ixnovia.GUI.Resources.Images32.Delete
		Me.ToolStripButtonInfo.Image = Ixnovia.GUI.Resources.Images32.Info
		Me.ToolStripButtonHelp.Image = Ixnovia.GUI.Resources.Images32.Help
		Me.ToolStripButtonRemoteSupport.Image = Ixnovia.GUI.Resources.Images32.RemoteMaintenance

		Ixnovia.GUI.WinControls.Controls.IxnoviaStandards.SetIxnoviaStandards(Me, True)
	End Sub

	''' <summary>
	''' Initial loading of form
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

		' Startup runs only while _HasShown is False.
		If Not _HasShown Then

			' Produktinstanz erzeugen, muss auf jeden Fall Messenger zuweisen
			_Base = New Base
			' Subscribed before Init, so a request raised during initialisation can already open
			' the password dialog.
			AddHandler _Base.ImperatorModusRequired, AddressOf Converter_ImperatorModusRequired

			' Taken before the Try so later handlers can show messages; the catch block below uses
			' MsgBox instead.
			_Messenger = _Base.Messenger


			Me.Text = _Base.ProductName & " " & _Base.SerialNo

			Try


				' Init must succeed before the splash, which reads product, version and path data
				' from Base.
				_Base.Init()
				ShowSplash(1)

				If _Base.DataBaseCreated Then
					_Messenger.Message(5).Show()
				End If

				' Events are suppressed while the list is rebound and the placeholder text is set,
				' so these programmatic changes open no mandate.
				_DoMandateCbxEvents = False
				Me.LoadMandateCombobox()

				With _MandateInnerCbx
					.SelectedItem = Nothing
					.SelectedIndex = -1
					.Text = "Bitte Mandant auswählen"
				End With

				_DoMandateCbxEvents = True

				'autoload first mandate if property set in generalSettings
				If _Base.FirstMandateAutoLoad Then
					' Autoload opens a mandate only when exactly one exists, by running the same
					' path as a user commit; with zero or several mandates the empty page is shown
					' instead.
					If _MandateInnerCbx.Items.Count = 1 Then
						_MandateInnerCbx.SelectedItem = _MandateInnerCbx.Items(0)
						_MandateInnerCbx_SelectionChangeCommitted(Nothing, Nothing)
					Else
						ShowMandate(GlobalConstants.MandateIDNone)
					End If
				End If

				' Runs on the autoload path and otherwise, so the toolbar state matches whatever
				' was opened.
				ShowControls()

				_IsInitialized = True

			Catch ex As Exception

				' Two known startup failures get their own text; any other exception also shows
				' its stack trace.
				Dim handled As Boolean = False

				If TypeOf ex Is ConverterInitFailedException Then
					handled = True
					MsgBox("Fehler beim initialisieren des Konverters." & vbCrLf &
					 "Der Konverter kann nicht gestartet werden!" &
					 vbCrLf &
					 vbCrLf &
					 "Details" &
					 vbCrLf &
					 ex.Message, MsgBoxStyle.Critical, "Schwerer Fehler")
				End If

				If TypeOf ex Is ConverterInitUserAbortedException Then
					handled = True
					MsgBox("Abbruch durch Benutzer!", MsgBoxStyle.Exclamation, "Meldung")
				End If


				If Not handled Then
					MsgBox("Fehler beim initialisieren der Anwendung." & vbCrLf &
					 "Der Konverter kann nicht gestartet werden!" &
					 vbCrLf &
					 vbCrLf &
					 "Details" &
					 vbCrLf &
					 ex.Message &
					 vbCrLf &
					 ex.StackTrace, MsgBoxStyle.Critical, "Schwerer Fehler")
				End If
				' Every startup failure closes the window, which runs Main_FormClosing with _Base
				' already set.
				Me.Close()
			End Try

		End If

	End Sub

	''' <summary>
	''' Initial filling of mandate combobox in toolstrip
	''' </summary>
	''' <remarks></remarks>
	Private Sub LoadMandateCombobox()

		' Clearing DataSource first forces a full rebind to the current mandate view; items show
		' Entry and carry MandateID as value.
		Dim combo As ComboBox = Me.MainToolStripMandateComboBox.ComboBox()

		combo.DataSource = Nothing
		combo.DataSource = _Base.MandateSelectionListView
		combo.DisplayMember = "Entry"
		combo.ValueMember = "MandateID"

		_MandateInnerCbx = Me.MainToolStripMandateComboBox.ComboBox

	End Sub

	''' <summary>
	''' Initial loading of all available forms (are added to Parentform (=frmMain) after cration)
	''' </summary>
	''' <remarks>default forms are forms  without data (otherwise see LoadForms())</remarks>
	Private Sub InitDefaultForms()

		' The empty page is created once and reused for every mandate and for nodes without a
		' form.
		If _FrmEmpty Is Nothing Then
			_FrmEmpty = New frmEmpty
		End If

	End Sub

#End Region

#Region "button handling"

	''' <summary>
	''' Validates, if everything to start a conversion is prepared
	''' Request filename, read and dump file, prepare for invoice selection and start conversion
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub ToolStripButtonConvertSettlementReport_Click(sender As Object, e As EventArgs) Handles ToolStripButtonConvertSettlementReport.Click

		' Each stage below runs only while valid is still True, so the first failing stage ends
		' the chain.
		Dim valid As Boolean = True
		Dim validationResult As Base.ValidateResult
		Dim importFileName As String = ""
		Dim importFileInfo As FileInfo = Nothing

		'### validation (at Base, Session)
		validationResult = _Base.GeneralSettings.Validate(ValidationLevels.Convert)

		' A general-settings problem shows its message and opens the settings dialog; message 336
		' alone still lets the conversion continue afterwards.
		If validationResult.MessageID <> -1 Then
			valid = False
			_Messenger.Message(validationResult.MessageID).Show(validationResult.MsgParams)
			ToolStripButtonGeneralSettings_Click(Nothing, Nothing)

			If validationResult.MessageID = 336 Then
				valid = True
			End If
		End If

		If valid Then
			' _Session is not checked for Nothing here; ShowControls enables this button only when
			' a session with a real mandate ID exists.
			validationResult = _Session.Validate(ValidationLevels.Convert)

			If validationResult.MessageID <> GlobalConstants.MessageIDNone Then
				valid = False
				_Messenger.Message(validationResult.MessageID).Show(validationResult.MsgParams)

				' Ensure that node is selected
				If validationResult.LogicObject IsNot Nothing Then

					Dim CurrentTreeNode As TreeNode = _MainTreeview.GetNode(validationResult.LogicObject)

					If CurrentTreeNode IsNot Nothing Then
						_MainTreeview.SelectedNode = CurrentTreeNode
					End If
				End If

			End If
		End If


		'### get Filename (open file dialog)
		If valid Then
			' An empty result means the user cancelled the file dialog.
			importFileName = GetImportFileName(_Session.MandateSettings.MandateSettingsRow.ImportPath)

			If importFileName = "" Then
				valid = False
			End If
		End If


		'### get fileInfo
		If valid Then
			importFileInfo = _Session.GetFileInfo(importFileName)

			' Files the session cannot classify stop here with message 327.
			If importFileInfo.FileType = FileTypes.Unknown Then
				valid = False
				_Messenger.Message(327).Show(importFileInfo.FileName)
			End If
		End If


		'### get PaymentDate
		'### get SettlementNo
		If valid Then
			' valid is reset so that cancelling the dialog ends the conversion; a settlement
			' number is asked for and stored only when the file type needs one.
			valid = False

			Dim dlg As New dlgPaymentDate(_Messenger, importFileInfo.SettlementNoRequired)

			If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
				importFileInfo.PaymentDate = dlg.PaymentDate

				If importFileInfo.SettlementNoRequired Then
					importFileInfo.SettlementNo = dlg.SettlementNo
				End If

				valid = True
			End If

			dlg.Close()
			dlg.Dispose()

		End If


		'### convert
		Dim conversionResult As ConversionResult

		If valid Then
			Try
				conversionResult = _Session.Convert(importFileInfo)

				' Each of the three statuses maps to its own message; the log file is handled
				' afterwards whatever the status.
				Select Case conversionResult.Status
					Case ConversionStatus.Success
						_Messenger.Message(332).Show(importFileInfo.FileName)
					Case ConversionStatus.SuccessWarnings
						_Messenger.Message(333).Show(importFileInfo.FileName)
					Case ConversionStatus.Failure
						_Messenger.Message(334).Show(importFileInfo.FileName)
				End Select

				' An existing log file is opened through the shell with its associated program;
				' otherwise message 335 reports that no log is available.
				If conversionResult IsNot Nothing AndAlso _
				 conversionResult.LogFileName <> "" AndAlso _
				 File.Exists(conversionResult.LogFileName) Then
					System.Diagnostics.Process.Start(conversionResult.LogFileName)
				Else
					_Messenger.Message(335).Show(importFileInfo.FileName)
				End If
			Catch ex As Exception

				' Any exception from the conversion or from opening the log shows message 329 with
				' the file name.
				_Messenger.Message(329).Show(importFileInfo.FileName)

			End Try
		End If

	End Sub

	''' <summary>
	''' ends program by user
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub ToolStripButtonQuit_Click(sender As Object, e As EventArgs) Handles ToolStripButtonQuit.Click

		' Selects the Info node before closing, searching the whole tree from the root.
		Treeview_SelectNode(Nothing, NodeTypes.Info)

		Me.Close()
	End Sub

	''' <summary>
	''' Returns the chosen full path, or an empty string when the dialog is cancelled.
	''' </summary>
	Private Function GetImportFileName(initialImportPath As String) As String

		Dim result As String = ""
		Dim initializeWithFolder As String = ""

		initializeWithFolder = initialImportPath.Trim

		' A blank or missing folder falls back to the mandate's import path; if that also does not
		' exist, the dialog opens with no initial folder.
		If initializeWithFolder = "" OrElse
		 Not Directory.Exists(initializeWithFolder) Then
			initializeWithFolder = _Session.MandateSettings.MandateSettingsRow.ImportPath
		End If

		If initializeWithFolder <> "" AndAlso _
		 Not Directory.Exists(initializeWithFolder) Then
			initializeWithFolder = ""
		End If

		Dim dlg As New Windows.Forms.OpenFileDialog()

		With dlg
			.Title = "Importdatei auswählen."
			.Multiselect = False
			.CheckFileExists = True
			.CheckPathExists = True

			.InitialDirectory = initializeWithFolder
		End With

		If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
			result = dlg.FileName
		End If

		dlg.Dispose()
		dlg = Nothing

		Return result
	End Function

	''' <summary>
	''' Save all Data
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub ToolStripButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSave.Click
		' Ignored until startup has finished, since _Base may still be Nothing or not initialised.
		If _IsInitialized Then
			_Base.Save(False, False)
		End If
	End Sub

	''' <summary>
	''' Shows Form for showing and editing general settings
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub ToolStripButtonGeneralSettings_Click(sender As Object, e As EventArgs) Handles ToolStripButtonGeneralSettings.Click

		' Ensure that node is selected
		If _MainTreeview.Nodes IsNot Nothing AndAlso
		 _MainTreeview.Nodes.Count > 0 Then

			' Moves the tree to its first root node, which shows that node's page before the modal
			' settings dialog opens.
			_MainTreeview.SelectedNode = _MainTreeview.Nodes(0)
		End If

		Dim generalSettingsForm As New frmGeneralSettings(_Base.GeneralSettings)
		generalSettingsForm.ShowDialog()
		generalSettingsForm.Close()
		generalSettingsForm.Dispose()
	End Sub

	''' <summary>
	''' Shows frmSplash in infomode (with Version and Info)
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub ToolStripButtonInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonInfo.Click
		' Startup passes 1 to ShowSplash; this button passes 0 for the same splash in info mode.
		ShowSplash(0)
	End Sub

	Private Sub ToolStripButtonRemoteSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonRemoteSupport.Click
		Try
			' The wait cursor is reset on both the success and the failure path.
			Windows.Forms.Cursor.Current = Cursors.WaitCursor

			' Opens the remote-support address through the shell; a failure shows message 155 when
			' a messenger exists.
			Process.Start("https://get.teamviewer.com/ixnovia")

			Windows.Forms.Cursor.Current = Cursors.Default

		Catch ex As Exception
			Windows.Forms.Cursor.Current = Cursors.Default

			If _Messenger IsNot Nothing Then
				_Messenger.Message(155).Show(ex.Message)
			End If

		End Try

	End Sub

	Private Sub ToolStripButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonHelp.Click
		Try

			' Opens the online manual through the shell; any failure shows message 159.
			Process.Start("https://manuals.converter.example/JALROLIN-7")

		Catch ex As Exception
			_Messenger.Message(159).Show()
		End Try
	End Sub

	''' <summary>
	''' Creates a new mandate after confirmation, if the maximum number of mandates is not reached
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub ToolStripButtonNewMandate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonNewMandate.Click

		Dim doAddMandate As Boolean = True

		' The limit is checked before asking; for example, with MaxMandates 5 and five mandates in
		' the list, message 321 appears and no confirmation is shown.
		If _Base.DataSet.tabMandateList.Count >= _Base.GeneralSettings.GeneralSettingsRow.MaxMandates Then
			doAddMandate = False
			_Messenger.Message(321).Show()
		End If

		If doAddMandate AndAlso _Messenger.Message(34).Show() = MsgBoxResult.Yes Then
			AddMandate()
		End If

	End Sub

	''' <summary>
	''' Deletes the current mandate after confirmation with a confirmation code
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub ToolStripButtonDeleteMandante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonDeleteMandante.Click

		Dim doDelete As Boolean = True

		' Nothing can be deleted when no mandate is open.
		If _Session Is Nothing Then
			doDelete = False
		End If

		If doDelete Then
			doDelete = False

			If _Messenger.Message(31).Show(_MandateInnerCbx.Text) = MsgBoxResult.Yes Then
				doDelete = True
			End If
		End If

		If doDelete Then
			doDelete = False

			Dim iteration As Boolean = True

			' The user must type the fixed confirmation code; blank or whitespace input cancels, a
			' different code shows message 32 and asks again, and under Option Compare Text the
			' match ignores case.
			While iteration
				iteration = False

				Dim confirmationCode As String = InputBox("Bitte Bestätigungscode eingeben: ICH_WILL_DIESEN_MANDANTEN_LÖSCHEN", "Mandantenlöschung bestätigen", "")

				If confirmationCode.Trim.Length > 0 Then
					If confirmationCode <> "ICH_WILL_DIESEN_MANDANTEN_LÖSCHEN" Then
						_Messenger.Message(32).Show("ICH_WILL_DIESEN_MANDANTEN_LÖSCHEN")
						iteration = True
					Else
						doDelete = True
					End If
				End If
			End While
		End If

		If doDelete Then
			' The page is unloaded and the handler detached before Base deletes the mandate, so
			' the old session no longer drives the form.
			UnloadPanel()

			If _Session IsNot Nothing Then
				RemoveHandler _Session.MandateSettingsChanged, AddressOf SessionMandateSettingsChangedHandler
			End If

			_Base.DeleteMandate()
			_Session = _Base.Session

			' The list is rebound without the deleted mandate, and the empty page is shown.
			LoadMandateCombobox()
			ShowMandate(GlobalConstants.MandateIDNone)

			GC.Collect()

			_Messenger.Message(33).Show()
		End If

	End Sub

#End Region

#Region "form handling"

	''' <summary>
	''' Loads a Form to Area right of Treeview
	''' </summary>
	''' <param name="form"></param>
	''' <remarks></remarks>
	Private Sub LoadPanel(form As Form)
		' Only one page is hosted at a time; the previous one is hidden and removed first.
		UnloadPanel()
		Me.SplitContainer1.Panel2.Controls.Add(form)
		form.Show()
	End Sub

	''' <summary>
	''' Unloads Form from area right of Treeview
	''' </summary>
	''' <remarks></remarks>
	Private Sub UnloadPanel()

		' Hosted forms are hidden and removed but not disposed, so a node's form can be shown
		' again later.
		For Each ctr As Control In Me.SplitContainer1.Panel2.Controls
			If TypeOf ctr Is Windows.Forms.Form Then
				Dim frm As Form = DirectCast(ctr, Form)
				frm.Hide()

				Me.SplitContainer1.Panel2.Controls.Remove(frm)
			End If
		Next

	End Sub

#End Region

#Region "Mandatenauswahlliste, initialisierung + toolstrip"
	''' <summary>
	''' Key-Events for Mandatescombobox in toolstrip (update if whole map is finished)
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub _MandateInnerCbx_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _MandateInnerCbx.KeyDown

		' Keys.Return and Keys.Enter have the same value, so pressing Enter commits the typed
		' selection like a mouse pick.
		If _DoMandateCbxEvents AndAlso (e.KeyCode = Keys.Return Or e.KeyCode = Keys.Enter) Then
			_MandateInnerCbx_SelectionChangeCommitted(Nothing, Nothing)
		End If
	End Sub

	''' <summary>
	''' Key-Events for Mandatescombobox in toolstrip (update if whole map is finished)
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub _MandateInnerCbx_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _MandateInnerCbx.KeyPress

		' Typing @ in the mandate box opens the password dialog, and the key character is replaced
		' with a null character.
		If e.KeyChar = "@"c Then
			ShowImperatorLogon()
			e.KeyChar = ControlChars.NullChar
		End If

	End Sub

	''' <summary>
	''' Sets Selected Value to a valid value when focus on mandatescombobox is lost
	''' (User can select stuff with typing but without pressing enter or selecting with mouse)
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub _MandateInnerCbx_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MandateInnerCbx.LostFocus

		' Typed text that was never committed is dropped: the box goes back to the open mandate,
		' or to the placeholder text when none is open.
		Dim resetSelected As Boolean = True
		Dim oldDoMandateCbxEvents As Boolean = _DoMandateCbxEvents

		' Suppressed while the value is reset, then restored to its previous state rather than
		' forced to True.
		_DoMandateCbxEvents = False

		If _Session IsNot Nothing AndAlso
		 _Session.MandateID >= 0 Then

			_MandateInnerCbx.SelectedValue = _Session.MandateID
			resetSelected = False
		End If

		If resetSelected Then
			_MandateInnerCbx.Text = "Bitte Mandant auswählen"
		End If

		_DoMandateCbxEvents = oldDoMandateCbxEvents

	End Sub

	''' <summary>
	''' Key-Events for Mandatescombobox in toolstrip (update if whole map is finished)
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub _MandateInnerCbx_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MandateInnerCbx.SelectionChangeCommitted

		Dim doShowMandate As Boolean = True
		Dim mandateIDToShow As Integer = GlobalConstants.MandateIDNone

		' Either flag vetoes loading; the empty-selection check below still runs and can show
		' message 35.
		If _FormIsClosing Then
			doShowMandate = False
		End If

		If Not _DoMandateCbxEvents Then
			doShowMandate = False
		End If


		' With no matching item the user is told, and the box returns to the open mandate if there
		' is one.
		If _MandateInnerCbx.SelectedItem Is Nothing Then
			doShowMandate = False
			_Messenger.Message(35).Show()
			_MandateInnerCbx.Text = "Bitte Mandant auswählen"
			If _Session IsNot Nothing AndAlso
			 _Session.MandateID >= 0 Then

				_MandateInnerCbx.SelectedValue = _Session.MandateID

			End If
		End If

		If doShowMandate Then
			' Committing the mandate that is already open does nothing, so its pages are not
			' rebuilt.
			mandateIDToShow = CInt(_MandateInnerCbx.SelectedValue)

			If _Session IsNot Nothing AndAlso
			 _Session.MandateID >= 0 AndAlso
			 _Session.MandateID = mandateIDToShow Then

				doShowMandate = False
			End If
		End If

		If doShowMandate Then
			ShowMandate(mandateIDToShow)
		End If

	End Sub

	''' <summary>
	''' Shows controls in Toolstrip
	''' </summary>
	''' <remarks></remarks>
	Private Sub ShowControls()
		' All buttons are disabled first and re-enabled by state: New and Settings always, Save
		' once Base is initialised, Delete and Convert only with an open mandate.
		ToolStripButtonConvertSettlementReport.Enabled = False
		ToolStripButtonSave.Enabled = False

		ToolStripButtonDeleteMandante.Enabled = False
		ToolStripButtonNewMandate.Enabled = False

		ToolStripButtonSave.Enabled = False

		ToolStripButtonNewMandate.Enabled = True
		ToolStripButtonGeneralSettings.Enabled = True

		If _Base.Initialized() Then

			ToolStripButtonSave.Enabled = True
		End If

		If _Session IsNot Nothing AndAlso
		 _Session.MandateID <> GlobalConstants.MandateIDNone Then

			ToolStripButtonDeleteMandante.Enabled = True

			ToolStripButtonConvertSettlementReport.Enabled = True

		End If
	End Sub

	''' <summary>
	''' Searches the bound DataView for the row whose MandateID equals the value; for example, value
	''' 3 over rows with IDs 1 and 3 selects the second row and returns True.
	''' </summary>
	Private Function SetComboBoxSelectedValue(value As Object) As Boolean

		Dim result As Boolean = False

		If value IsNot Nothing AndAlso
		 _MandateInnerCbx IsNot Nothing Then

			Dim InnerData As DataView = CType(_MandateInnerCbx.DataSource, DataView)

			For Each dr As DataRowView In InnerData
				If (Convert.ToInt32(dr.Row("MandateID").ToString) =
				 Convert.ToInt32(value)) Then
					_MandateInnerCbx.SelectedItem = dr
					result = True
					Exit For
				End If
			Next
		End If

		' Nothing, an empty source or an unknown ID clears the selection and returns False.
		If Not result Then
			_MandateInnerCbx.SelectedItem = Nothing
			_MandateInnerCbx.SelectedValue = GlobalConstants.MandateIDNone
		End If

		Return result
	End Function


	''' <summary>
	''' Adds a new mandate, creates views, toolstrip and displays mandate
	''' </summary>
	''' <remarks></remarks>
	Friend Sub AddMandate()

		' Suppressed for the whole method, including the error path, and set back to True at the
		' end.
		_DoMandateCbxEvents = False

		Try
			' Base creates the mandate and returns its ID; the form then opens a session for it.
			Dim newMandateID As Integer = _Base.AddMandate("")

			UnloadPanel()

			' The handler leaves the old session before the new one replaces it, so only the open
			' session reports settings changes.
			If _Session IsNot Nothing Then
				RemoveSessionHandlers()
			End If

			'_Session gets a new mandate (and an Appropriate Session)
			_Base.CreateNewSession(newMandateID)

			_Session = _Base.Session

			If _Session IsNot Nothing Then
				AddSessionHandlers()
			End If

			' Rebound first so the new mandate is in the list before it is selected.
			LoadMandateCombobox()

			SetComboBoxSelectedValue(_Session.MandateID)

			InitDefaultForms()

			_MainTreeview.Build(_Session)
			ShowControls()

			' Build must run before this, since the first root node is selected and its form
			' shown.
			_MainTreeview.SelectedNode = _MainTreeview.Nodes(0)
			ShowNodeMappedForm(_MainTreeview.SelectedNode)

		Catch ex As Exception
			' Licence and new-ID failures get their own messages; anything else shows message 30
			' with the stack trace.
			Dim handled As Boolean = False

			If TypeOf ex Is ConverterLicenceNotValidException Then
				handled = True
				_Messenger.Message(27).Show()
			End If

			If TypeOf ex Is ConvertertNoLicenceException Then
				handled = True
				_Messenger.Message(28).Show()
			End If

			If TypeOf ex Is ConverterNewMandateIDException Then
				handled = True
				_Messenger.Message(29).Show(ex.Message)
			End If

			If Not handled Then
				_Messenger.Message(30).Show(ex.Message & vbCrLf & ex.StackTrace)
			End If

		End Try

		_DoMandateCbxEvents = True

	End Sub

	''' <summary>
	''' Shows a selected mandate - creates forms if they do not exist, creates Session if necessary
	''' </summary>
	''' <param name="mandateID"></param>
	''' <remarks></remarks>
	Friend Sub ShowMandate(mandateID As Integer)

		Dim doShowMandate As Boolean = True

		' Suppressed for the whole method and set back to True at the end.
		_DoMandateCbxEvents = False

		Dim oldMandateID As Integer = GlobalConstants.MandateIDNone

		' A newly created database without mandates gets its first mandate at once; the selection
		' below needs the tree that AddMandate builds. When the add fails there is no session, and
		' the -1 path below clears the tree.
		If Not _Base.HasMandates And
		 _Base.DataBaseCreated Then

			'so keine Fehlermeldung, er nutzt seinen Konverter ja jetzt
			doShowMandate = False
			_Messenger.Message(26).Show()
			AddMandate()
			If _Session Is Nothing Then doShowMandate = True Else _MainTreeview.SelectedNode = _MainTreeview.Nodes(0).Nodes(0)
		End If

		' Opening no mandate rebuilds the tree from the current session, clears the combobox and
		' shows the empty page.
		If doShowMandate AndAlso mandateID = GlobalConstants.MandateIDNone Then
			doShowMandate = False
			UnloadPanel()
			_MainTreeview.Build(_Session)
			SetComboBoxSelectedValue(Nothing)
			InitDefaultForms()
			LoadPanel(_FrmEmpty)
			ShowControls()
		End If


		If doShowMandate Then
			If _Session IsNot Nothing Then
				' The old ID is kept so the combobox can return to it when the new session cannot
				' be opened.
				oldMandateID = _Session.MandateID
				RemoveSessionHandlers()
			End If

			Try
				UnloadPanel()
				_Base.CreateNewSession(mandateID)

				Dim doInit As Boolean = True

				' When Base ends up with no session, the tree and forms are left as they are.
				If _Base.Session Is Nothing Then
					doInit = False
				Else
					' When Base hands back the same session, forms and tree are not rebuilt; the
					' handlers are still re-added because they were removed above, and the
					' combobox and the page of the session that stays open come back.
					If _Session IsNot Nothing AndAlso
					 _Session.Equals(_Base.Session) Then

						doInit = False
						SetComboBoxSelectedValue(oldMandateID)
						ShowNodeMappedForm(_MainTreeview.SelectedNode)
					End If

					_Session = _Base.Session
				End If


				If _Session IsNot Nothing Then
					AddSessionHandlers()
				End If

				' Full setup for a newly opened session: combobox, tree rebuilt from the session,
				' first node selected and its form shown.
				If doInit Then
					InitDefaultForms()
					ToolStripButtonDeleteMandante.Enabled = True

					SetComboBoxSelectedValue(mandateID)

					_MainTreeview.Build(_Session)

					_MainTreeview.SelectedNode = _MainTreeview.Nodes(0)
					ShowNodeMappedForm(_MainTreeview.SelectedNode)
				End If

			Catch ex As Exception

				Dim handled As Boolean = False

				' A locked mandate shows its number and name from the mandate list, and the
				' combobox goes back to the previous mandate.
				If TypeOf ex Is MandateLockedException Then
					handled = True
					Dim tmpMandateRow As dtsBase.tabMandateListRow = _Base.DataSet.tabMandateList.FindByMandateID(mandateID)

					_Messenger.Message(36).Show(tmpMandateRow.MandateNo.ToString, tmpMandateRow.MandateName)

					SetComboBoxSelectedValue(oldMandateID)
				End If

				If TypeOf ex Is SessionInitFailedException Then
					handled = True
					_Messenger.Message(37).Show(ex.Message)
				End If


				If Not handled Then
					handled = True
					_Messenger.Message(37).Show(ex.Message & vbCrLf & ex.StackTrace)
				End If

			End Try

			' Runs after success and failure alike, so Delete and Convert follow whatever session
			' is now open.
			ShowControls()
		End If

		_DoMandateCbxEvents = True

	End Sub

	Private Sub ShowImperatorLogon()
		Dim _PasswordForm As New dlgGetPassword()
		_PasswordForm.Prompt = "Passwort Imperatormodus:"

		Dim iteration As Boolean = True

		' A wrong password shows a warning and reopens the dialog; closing it without OK ends the
		' loop. Under Option Compare Text the comparison ignores case.
		While iteration

			iteration = False

			_PasswordForm.ShowDialog()

			If _PasswordForm.DialogResult = Windows.Forms.DialogResult.OK Then
				If _PasswordForm.Password <> _Base.ImperatorPassword Then
					MsgBox("Passwort ungültig!", MsgBoxStyle.Exclamation, "Hinweis")
					iteration = True
				Else
					' Base is told first, then the internal-functions form opens modally and is
					' disposed when it closes.
					_Base.OnImperatorModusActivated()
					Dim internalFunctionsForm As New frmInternalFunctions(_Base)

					internalFunctionsForm.ShowDialog()

					internalFunctionsForm.Close()
					internalFunctionsForm.Dispose()
				End If
			End If
		End While

		_PasswordForm.Close()
		_PasswordForm.Dispose()
	End Sub

	Private Sub ShowSplash(autoCloseSeconds As Integer)

		' The credit text is passed to the splash with the Base data; autoCloseSeconds is passed
		' through unchanged.
		Dim statusline As New System.Text.StringBuilder
		statusline.Append("Dieses Produkt verwendet die Softwarekomponenten:")
		statusline.Append(vbCrLf)
		statusline.Append("SharpZipLib (https://github.com/icsharpcode/SharpZipLib),")
		statusline.Append(vbCrLf)

		Dim frmS As New SplashForm(_Base.ProductName, _Base.SerialNo, _Base.Programversion, _Base.DataBaseVersion, statusline.ToString, autoCloseSeconds, "", _Base.DataPath)
		frmS.ShowDialog(Me)
		frmS.Dispose()
	End Sub

	''' <summary>
	''' Depth-first search for the first node with the given type, starting at the roots when
	''' startNode is Nothing; it selects that node and returns True, or False if none matches.
	''' </summary>
	Private Function Treeview_SelectNode(startNode As TreeNode, nodeType As NodeTypes) As Boolean

		Dim result As Boolean = False

		Dim nodes As TreeNodeCollection

		If startNode Is Nothing Then
			nodes = _MainTreeview.Nodes
		Else
			nodes = startNode.Nodes
		End If

		For Each node As TreeNode In nodes
			' Nodes without a Tag are skipped together with their children, so a match below such
			' a node is never found.
			If node.Tag IsNot Nothing Then

				If DirectCast(node.Tag, NodeTagInfo).NodeType = nodeType Then

					_MainTreeview.SelectedNode = node
					result = True

					Exit For

				ElseIf node.Nodes.Count > 0 Then
					result = Treeview_SelectNode(node, nodeType)
					If result Then
						Exit For
					End If
				End If
			End If
		Next

		Return result
	End Function

	Private Sub MainTreeView_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles _MainTreeview.AfterSelect
		' change form
		If Not _FormIsClosing Then

			' Ignored during shutdown, when pages are being unloaded.
			ShowNodeMappedForm(e.Node)

		End If
	End Sub

	Private Sub ShowNodeMappedForm(node As TreeNode)
		Dim done As Boolean = False

		If node IsNot Nothing Then

			Dim nodeTagInfo As NodeTagInfo = CType(node.Tag, NodeTagInfo)

			' The node's own form is shown unless it is already the hosted page; a node with no
			' tag info or no form shows the empty page, and a Nothing node changes nothing.
			If nodeTagInfo IsNot Nothing AndAlso nodeTagInfo.Form IsNot Nothing Then

				Dim doLoadPanel As Boolean = True

				' Assumes the first control in the right pane is a form, which holds while only
				' LoadPanel adds to it.
				If Me.SplitContainer1.Panel2.Controls.Count > 0 AndAlso
				 DirectCast(Me.SplitContainer1.Panel2.Controls(0), Form).Equals(nodeTagInfo.Form) Then

					doLoadPanel = False
				End If

				If doLoadPanel Then
					LoadPanel(nodeTagInfo.Form)
					nodeTagInfo.Form.Focus()
				End If

				done = True
			End If

			If Not done Then
				LoadPanel(_FrmEmpty)
			End If
		End If

	End Sub

	Private Sub AddSessionHandlers()
		If _Session IsNot Nothing Then
			' Always paired with RemoveSessionHandlers on the same session before _Session is
			' replaced, so one session never gets two subscriptions.
			AddHandler _Session.MandateSettingsChanged, AddressOf SessionMandateSettingsChangedHandler
		End If
	End Sub

	Private Sub RemoveSessionHandlers()
		If _Session IsNot Nothing Then
			RemoveHandler _Session.MandateSettingsChanged, AddressOf SessionMandateSettingsChangedHandler
		End If
	End Sub

	Private Sub Converter_ImperatorModusRequired()
		ShowImperatorLogon()
	End Sub

	Private Sub SessionMandateSettingsChangedHandler(ByVal newMandateNo As Integer, newMandateName As String)
		' The list is rebuilt so a changed mandate number or name shows, and the selection is
		' restored by position rather than by mandate ID.
		Dim selectedIndex As Integer = _MandateInnerCbx.SelectedIndex

		_DoMandateCbxEvents = False

		LoadMandateCombobox()
		_MandateInnerCbx.SelectedIndex = selectedIndex

		_DoMandateCbxEvents = True
	End Sub


	''' <summary>
	''' close program
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

		' Validation failure in any child control cancels the close before anything is unloaded.
		e.Cancel = False

		'### check invalid field input
		If Not Me.ValidateChildren() Then
			e.Cancel = True
			Exit Sub
		End If

		Dim WaitForm As frmStatusInfo
		WaitForm = New frmStatusInfo("Beenden wird vorbereitet ....")
		WaitForm.Show()
		My.Application.DoEvents()

		' The status window stays for a fixed 1.5 seconds; DoEvents lets it paint before the
		' thread sleeps.
		Threading.Thread.Sleep(1500)

		WaitForm.Close()
		WaitForm.Dispose()

		'### Unload
		If _Base IsNot Nothing Then

			' Set before pages and tree are unloaded so the selection and combobox handlers do
			' nothing while the controls go away.
			_FormIsClosing = True
			Me.UnloadPanel()

			_MainTreeview.Unload()

			' Base is saved and disposed only when this is not an emergency exit and saving on
			' close is on; the memory collection runs either way.
			If Not _IsEmergencyExit And _SaveDataWhenClosing Then
				_Base.Save(False, True)
				_Base.Dispose()
			End If

			GC.Collect()
		End If

	End Sub
#End Region

End Class
