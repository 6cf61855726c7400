<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonQuit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabelProfil = New System.Windows.Forms.ToolStripLabel()
        Me.MainToolStripMandateComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonConvertSettlementReport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonGeneralSettings = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonNewMandate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonDeleteMandante = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonInfo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonHelp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonRemoteSupport = New System.Windows.Forms.ToolStripButton()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonQuit, Me.ToolStripSeparator1, Me.ToolStripLabelProfil, Me.MainToolStripMandateComboBox, Me.ToolStripSeparator2, Me.ToolStripButtonConvertSettlementReport, Me.ToolStripButtonSave, Me.ToolStripButtonGeneralSettings, Me.ToolStripButtonNewMandate, Me.ToolStripButtonDeleteMandante, Me.ToolStripButtonInfo, Me.ToolStripButtonHelp, Me.ToolStripButtonRemoteSupport})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1208, 46)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButtonQuit
        '
        Me.ToolStripButtonQuit.Image = My.Resources.Resources._32
        Me.ToolStripButtonQuit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonQuit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonQuit.Name = "ToolStripButtonQuit"
        Me.ToolStripButtonQuit.Size = New System.Drawing.Size(89, 43)
        Me.ToolStripButtonQuit.Text = "Beenden"
        Me.ToolStripButtonQuit.ToolTipText = "Beendet den Konverter"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 46)
        '
        'ToolStripLabelProfil
        '
        Me.ToolStripLabelProfil.Name = "ToolStripLabelProfil"
        Me.ToolStripLabelProfil.Size = New System.Drawing.Size(55, 43)
        Me.ToolStripLabelProfil.Text = "Mandant"
        '
        'MainToolStripMandateComboBox
        '
        Me.MainToolStripMandateComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.MainToolStripMandateComboBox.AutoSize = False
        Me.MainToolStripMandateComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MainToolStripMandateComboBox.MaxDropDownItems = 20
        Me.MainToolStripMandateComboBox.Name = "MainToolStripMandateComboBox"
        Me.MainToolStripMandateComboBox.Size = New System.Drawing.Size(400, 23)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 46)
        '
        'ToolStripButtonConvertSettlementReport
        '
        Me.ToolStripButtonConvertSettlementReport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonConvertSettlementReport.Image = My.Resources.Resources._32
        Me.ToolStripButtonConvertSettlementReport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonConvertSettlementReport.Name = "ToolStripButtonConvertSettlementReport"
        Me.ToolStripButtonConvertSettlementReport.Size = New System.Drawing.Size(36, 43)
        Me.ToolStripButtonConvertSettlementReport.Text = "Abrechnungsdatei einlesen"
        '
        'ToolStripButtonSave
        '
        Me.ToolStripButtonSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSave.Image = My.Resources.Resources._32
        Me.ToolStripButtonSave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSave.Name = "ToolStripButtonSave"
        Me.ToolStripButtonSave.Size = New System.Drawing.Size(36, 43)
        Me.ToolStripButtonSave.Text = "ToolStripButtonSave"
        Me.ToolStripButtonSave.ToolTipText = "Speichert den gesamten Datenbestand ab."
        '
        'ToolStripButtonGeneralSettings
        '
        Me.ToolStripButtonGeneralSettings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonGeneralSettings.Image = My.Resources.Resources._32
        Me.ToolStripButtonGeneralSettings.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonGeneralSettings.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonGeneralSettings.Name = "ToolStripButtonGeneralSettings"
        Me.ToolStripButtonGeneralSettings.Size = New System.Drawing.Size(36, 43)
        Me.ToolStripButtonGeneralSettings.Text = "ToolStripButton1"
        Me.ToolStripButtonGeneralSettings.ToolTipText = "Mandatenübergreifende Programmeinstellungen bearbeiten."
        '
        'ToolStripButtonNewMandate
        '
        Me.ToolStripButtonNewMandate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonNewMandate.Image = My.Resources.Resources._32
        Me.ToolStripButtonNewMandate.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonNewMandate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonNewMandate.Name = "ToolStripButtonNewMandate"
        Me.ToolStripButtonNewMandate.Size = New System.Drawing.Size(36, 43)
        Me.ToolStripButtonNewMandate.Text = "ToolStripButton1"
        Me.ToolStripButtonNewMandate.ToolTipText = "Neuen Mandanten anlegen"
        '
        'ToolStripButtonDeleteMandante
        '
        Me.ToolStripButtonDeleteMandante.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonDeleteMandante.Image = My.Resources.Resources._32
        Me.ToolStripButtonDeleteMandante.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonDeleteMandante.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDeleteMandante.Name = "ToolStripButtonDeleteMandante"
        Me.ToolStripButtonDeleteMandante.Size = New System.Drawing.Size(36, 43)
        Me.ToolStripButtonDeleteMandante.Text = "Mandant löschen"
        '
        'ToolStripButtonInfo
        '
        Me.ToolStripButtonInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonInfo.Image = My.Resources.Resources._32
        Me.ToolStripButtonInfo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonInfo.Name = "ToolStripButtonInfo"
        Me.ToolStripButtonInfo.Size = New System.Drawing.Size(36, 43)
        Me.ToolStripButtonInfo.Text = "ToolStripButtonProgrammInfo"
        Me.ToolStripButtonInfo.ToolTipText = "Programm- und Versionsinformationen anzeigen."
        '
        'ToolStripButtonHelp
        '
        Me.ToolStripButtonHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonHelp.Image = My.Resources.Resources._32
        Me.ToolStripButtonHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonHelp.Name = "ToolStripButtonHelp"
        Me.ToolStripButtonHelp.Size = New System.Drawing.Size(36, 43)
        Me.ToolStripButtonHelp.Text = "ToolStripButton1"
        Me.ToolStripButtonHelp.ToolTipText = "Elektronisches Benutzerhandbuch anzeigen"
        '
        'ToolStripButtonRemoteSupport
        '
        Me.ToolStripButtonRemoteSupport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonRemoteSupport.Image = My.Resources.Resources._32
        Me.ToolStripButtonRemoteSupport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonRemoteSupport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRemoteSupport.Name = "ToolStripButtonRemoteSupport"
        Me.ToolStripButtonRemoteSupport.Size = New System.Drawing.Size(36, 43)
        Me.ToolStripButtonRemoteSupport.Text = "ToolStripButton1"
        Me.ToolStripButtonRemoteSupport.ToolTipText = "ixnovia - Fernwartung starten"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 46)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Size = New System.Drawing.Size(1208, 407)
        Me.SplitContainer1.SplitterDistance = 259
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 1
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1208, 453)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStripButtonQuit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonInfo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonRemoteSupport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabelProfil As System.Windows.Forms.ToolStripLabel
    Friend WithEvents MainToolStripMandateComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButtonDeleteMandante As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonNewMandate As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonGeneralSettings As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonConvertSettlementReport As System.Windows.Forms.ToolStripButton

End Class
