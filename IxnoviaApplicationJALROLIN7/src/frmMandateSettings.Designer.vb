<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMandateSettings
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
        Me.TextBoxMandateNo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonSelectExportPath = New System.Windows.Forms.Button()
        Me.ButtonSelectImportPath = New System.Windows.Forms.Button()
        Me.TextBoxExportPath = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxImportPath = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxMandateName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ButtonSelectProtocolPath = New System.Windows.Forms.Button()
        Me.TextBoxProtocolPath = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TextBoxMandateNo
        '
        Me.TextBoxMandateNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMandateNo.Location = New System.Drawing.Point(162, 62)
        Me.TextBoxMandateNo.Name = "TextBoxMandateNo"
        Me.TextBoxMandateNo.Size = New System.Drawing.Size(58, 23)
        Me.TextBoxMandateNo.TabIndex = 3
        Me.TextBoxMandateNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(43, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Mandanten-Nr.:"
        '
        'ButtonSelectExportPath
        '
        Me.ButtonSelectExportPath.CausesValidation = False
        Me.ButtonSelectExportPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSelectExportPath.Image = Global.Ixnovia.Application.JALROLIN_7.My.Resources.Resources._32
        Me.ButtonSelectExportPath.Location = New System.Drawing.Point(772, 195)
        Me.ButtonSelectExportPath.Name = "ButtonSelectExportPath"
        Me.ButtonSelectExportPath.Size = New System.Drawing.Size(30, 30)
        Me.ButtonSelectExportPath.TabIndex = 9
        Me.ButtonSelectExportPath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonSelectExportPath.UseVisualStyleBackColor = True
        '
        'ButtonSelectImportPath
        '
        Me.ButtonSelectImportPath.CausesValidation = False
        Me.ButtonSelectImportPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSelectImportPath.Image = Global.Ixnovia.Application.JALROLIN_7.My.Resources.Resources._32
        Me.ButtonSelectImportPath.Location = New System.Drawing.Point(772, 134)
        Me.ButtonSelectImportPath.Name = "ButtonSelectImportPath"
        Me.ButtonSelectImportPath.Size = New System.Drawing.Size(30, 26)
        Me.ButtonSelectImportPath.TabIndex = 6
        Me.ButtonSelectImportPath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonSelectImportPath.UseVisualStyleBackColor = True
        '
        'TextBoxExportPath
        '
        Me.TextBoxExportPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExportPath.Location = New System.Drawing.Point(44, 200)
        Me.TextBoxExportPath.Name = "TextBoxExportPath"
        Me.TextBoxExportPath.Size = New System.Drawing.Size(720, 23)
        Me.TextBoxExportPath.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(44, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 15)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Exportverzeichnis:"
        '
        'TextBoxImportPath
        '
        Me.TextBoxImportPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxImportPath.Location = New System.Drawing.Point(44, 136)
        Me.TextBoxImportPath.Name = "TextBoxImportPath"
        Me.TextBoxImportPath.Size = New System.Drawing.Size(720, 23)
        Me.TextBoxImportPath.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(44, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Standardimportverzeichnis:"
        '
        'TextBoxMandateName
        '
        Me.TextBoxMandateName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMandateName.Location = New System.Drawing.Point(162, 28)
        Me.TextBoxMandateName.Name = "TextBoxMandateName"
        Me.TextBoxMandateName.Size = New System.Drawing.Size(210, 23)
        Me.TextBoxMandateName.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(41, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Mandantenname:"
        '
        'ButtonSelectProtocolPath
        '
        Me.ButtonSelectProtocolPath.CausesValidation = False
        Me.ButtonSelectProtocolPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSelectProtocolPath.Image = Global.Ixnovia.Application.JALROLIN_7.My.Resources.Resources._32
        Me.ButtonSelectProtocolPath.Location = New System.Drawing.Point(772, 263)
        Me.ButtonSelectProtocolPath.Name = "ButtonSelectProtocolPath"
        Me.ButtonSelectProtocolPath.Size = New System.Drawing.Size(30, 30)
        Me.ButtonSelectProtocolPath.TabIndex = 12
        Me.ButtonSelectProtocolPath.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ButtonSelectProtocolPath.UseVisualStyleBackColor = True
        '
        'TextBoxProtocolPath
        '
        Me.TextBoxProtocolPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxProtocolPath.Location = New System.Drawing.Point(44, 268)
        Me.TextBoxProtocolPath.Name = "TextBoxProtocolPath"
        Me.TextBoxProtocolPath.Size = New System.Drawing.Size(720, 23)
        Me.TextBoxProtocolPath.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(44, 246)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 15)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Protokollverzeichnis:"
        '
        'frmMandateSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1049, 725)
        Me.Controls.Add(Me.ButtonSelectProtocolPath)
        Me.Controls.Add(Me.TextBoxProtocolPath)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxMandateName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxMandateNo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ButtonSelectExportPath)
        Me.Controls.Add(Me.ButtonSelectImportPath)
        Me.Controls.Add(Me.TextBoxExportPath)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxImportPath)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmMandateSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmSettingsCommon"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxMandateNo As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents ButtonSelectExportPath As Button
    Friend WithEvents ButtonSelectImportPath As Button
    Friend WithEvents TextBoxExportPath As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBoxImportPath As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBoxMandateName As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents ButtonSelectProtocolPath As Button
    Friend WithEvents TextBoxProtocolPath As TextBox
    Friend WithEvents Label7 As Label
End Class
