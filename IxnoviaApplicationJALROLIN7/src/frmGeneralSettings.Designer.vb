<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGeneralSettings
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.DataBasePath = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSQLUserName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSQLPassword = New System.Windows.Forms.TextBox
        Me.ButtonTestSQLConnection = New System.Windows.Forms.Button
        Me.GroupBoxDatevAPISettings = New System.Windows.Forms.GroupBox
        Me.txtSQLserverPort = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtSQLSeverTimeout = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSQLServerName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSQLServerDatabaseName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBoxDatevAPISettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.CausesValidation = False
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(665, 327)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(184, 31)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Location = New System.Drawing.Point(3, 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(85, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.CausesValidation = False
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Location = New System.Drawing.Point(95, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(85, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'DataBasePath
        '
        Me.DataBasePath.Location = New System.Drawing.Point(127, 30)
        Me.DataBasePath.Name = "DataBasePath"
        Me.DataBasePath.Size = New System.Drawing.Size(508, 15)
        Me.DataBasePath.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Benutzername:"
        '
        'txtSQLUserName
        '
        Me.txtSQLUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSQLUserName.Location = New System.Drawing.Point(161, 38)
        Me.txtSQLUserName.Name = "txtSQLUserName"
        Me.txtSQLUserName.Size = New System.Drawing.Size(234, 23)
        Me.txtSQLUserName.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 15)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Passwort:"
        '
        'txtSQLPassword
        '
        Me.txtSQLPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSQLPassword.Location = New System.Drawing.Point(161, 69)
        Me.txtSQLPassword.Name = "txtSQLPassword"
        Me.txtSQLPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSQLPassword.Size = New System.Drawing.Size(234, 23)
        Me.txtSQLPassword.TabIndex = 3
        '
        'ButtonTestSQLConnection
        '
        Me.ButtonTestSQLConnection.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTestSQLConnection.Image = My.Resources.Resources._32
        Me.ButtonTestSQLConnection.Location = New System.Drawing.Point(422, 187)
        Me.ButtonTestSQLConnection.Name = "ButtonTestSQLConnection"
        Me.ButtonTestSQLConnection.Size = New System.Drawing.Size(30, 30)
        Me.ButtonTestSQLConnection.TabIndex = 12
        Me.ButtonTestSQLConnection.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonTestSQLConnection.UseVisualStyleBackColor = True
        '
        'GroupBoxDatevAPISettings
        '
        Me.GroupBoxDatevAPISettings.Controls.Add(Me.txtSQLserverPort)
        Me.GroupBoxDatevAPISettings.Controls.Add(Me.Label6)
        Me.GroupBoxDatevAPISettings.Controls.Add(Me.txtSQLSeverTimeout)
        Me.GroupBoxDatevAPISettings.Controls.Add(Me.Label5)
        Me.GroupBoxDatevAPISettings.Controls.Add(Me.txtSQLServerName)
        Me.GroupBoxDatevAPISettings.Controls.Add(Me.Label2)
        Me.GroupBoxDatevAPISettings.Controls.Add(Me.txtSQLServerDatabaseName)
        Me.GroupBoxDatevAPISettings.Controls.Add(Me.Label1)
        Me.GroupBoxDatevAPISettings.Controls.Add(Me.ButtonTestSQLConnection)
        Me.GroupBoxDatevAPISettings.Controls.Add(Me.txtSQLPassword)
        Me.GroupBoxDatevAPISettings.Controls.Add(Me.Label4)
        Me.GroupBoxDatevAPISettings.Controls.Add(Me.txtSQLUserName)
        Me.GroupBoxDatevAPISettings.Controls.Add(Me.Label3)
        Me.GroupBoxDatevAPISettings.Location = New System.Drawing.Point(26, 30)
        Me.GroupBoxDatevAPISettings.Name = "GroupBoxDatevAPISettings"
        Me.GroupBoxDatevAPISettings.Size = New System.Drawing.Size(709, 266)
        Me.GroupBoxDatevAPISettings.TabIndex = 1
        Me.GroupBoxDatevAPISettings.TabStop = False
        Me.GroupBoxDatevAPISettings.Text = "Einstellungen für Addison:Akte SQL-Server"
        '
        'txtSQLserverPort
        '
        Me.txtSQLserverPort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSQLserverPort.Location = New System.Drawing.Point(161, 196)
        Me.txtSQLserverPort.Name = "txtSQLserverPort"
        Me.txtSQLserverPort.Size = New System.Drawing.Size(44, 23)
        Me.txtSQLserverPort.TabIndex = 10
        Me.txtSQLserverPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 199)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 15)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Port:"
        '
        'txtSQLSeverTimeout
        '
        Me.txtSQLSeverTimeout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSQLSeverTimeout.Location = New System.Drawing.Point(161, 164)
        Me.txtSQLSeverTimeout.Name = "txtSQLSeverTimeout"
        Me.txtSQLSeverTimeout.Size = New System.Drawing.Size(44, 23)
        Me.txtSQLSeverTimeout.TabIndex = 9
        Me.txtSQLSeverTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(122, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Timeout in Sekunden:"
        '
        'txtSQLServerName
        '
        Me.txtSQLServerName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSQLServerName.Location = New System.Drawing.Point(161, 101)
        Me.txtSQLServerName.Name = "txtSQLServerName"
        Me.txtSQLServerName.Size = New System.Drawing.Size(234, 23)
        Me.txtSQLServerName.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "URL / IP des SQL-Servers:"
        '
        'txtSQLServerDatabaseName
        '
        Me.txtSQLServerDatabaseName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSQLServerDatabaseName.Location = New System.Drawing.Point(161, 132)
        Me.txtSQLServerDatabaseName.Name = "txtSQLServerDatabaseName"
        Me.txtSQLServerDatabaseName.Size = New System.Drawing.Size(234, 23)
        Me.txtSQLServerDatabaseName.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 135)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Name der Datenbank:"
        '
        'frmGeneralSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(861, 370)
        Me.Controls.Add(Me.GroupBoxDatevAPISettings)
        Me.Controls.Add(Me.DataBasePath)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmGeneralSettings"
        Me.ShowIcon = False
        Me.Text = "Mandantenübergreifende Einstellungen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBoxDatevAPISettings.ResumeLayout(False)
        Me.GroupBoxDatevAPISettings.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents DataBasePath As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSQLUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSQLPassword As System.Windows.Forms.TextBox
    Friend WithEvents ButtonTestSQLConnection As System.Windows.Forms.Button
    Friend WithEvents GroupBoxDatevAPISettings As System.Windows.Forms.GroupBox
    Friend WithEvents txtSQLServerDatabaseName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSQLserverPort As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSQLSeverTimeout As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSQLServerName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
