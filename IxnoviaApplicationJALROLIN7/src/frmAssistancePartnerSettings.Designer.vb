<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAssistancePartnerSettings
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TextboxDebtorAccount = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxSettlementAccount = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxClearanceAccount = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxDiscountAccountRegularVATBookingKey = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxDiscountAccount = New System.Windows.Forms.TextBox()
        Me.TextBoxMaxOpenItemDifferenceAmount = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TextboxDebtorAccount
        '
        Me.TextboxDebtorAccount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextboxDebtorAccount.Location = New System.Drawing.Point(377, 27)
        Me.TextboxDebtorAccount.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TextboxDebtorAccount.Name = "TextboxDebtorAccount"
        Me.TextboxDebtorAccount.Size = New System.Drawing.Size(59, 23)
        Me.TextboxDebtorAccount.TabIndex = 1
        Me.TextboxDebtorAccount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(163, 29)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(192, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Assistance Partner Debitorenkonto:"
        '
        'TextBoxSettlementAccount
        '
        Me.TextBoxSettlementAccount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSettlementAccount.Location = New System.Drawing.Point(377, 60)
        Me.TextBoxSettlementAccount.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TextBoxSettlementAccount.Name = "TextBoxSettlementAccount"
        Me.TextBoxSettlementAccount.Size = New System.Drawing.Size(59, 23)
        Me.TextBoxSettlementAccount.TabIndex = 3
        Me.TextBoxSettlementAccount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(242, 62)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Verrechnungskonto:"
        '
        'TextBoxClearanceAccount
        '
        Me.TextBoxClearanceAccount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxClearanceAccount.Location = New System.Drawing.Point(377, 93)
        Me.TextBoxClearanceAccount.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TextBoxClearanceAccount.Name = "TextBoxClearanceAccount"
        Me.TextBoxClearanceAccount.Size = New System.Drawing.Size(59, 23)
        Me.TextBoxClearanceAccount.TabIndex = 5
        Me.TextBoxClearanceAccount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(268, 95)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Klärungskonto:"
        '
        'TextBoxDiscountAccountRegularVATBookingKey
        '
        Me.TextBoxDiscountAccountRegularVATBookingKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDiscountAccountRegularVATBookingKey.Location = New System.Drawing.Point(377, 126)
        Me.TextBoxDiscountAccountRegularVATBookingKey.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TextBoxDiscountAccountRegularVATBookingKey.Name = "TextBoxDiscountAccountRegularVATBookingKey"
        Me.TextBoxDiscountAccountRegularVATBookingKey.Size = New System.Drawing.Size(23, 23)
        Me.TextBoxDiscountAccountRegularVATBookingKey.TabIndex = 7
        Me.TextBoxDiscountAccountRegularVATBookingKey.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(200, 128)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Konto gewährte Skonti 19%:"
        '
        'TextBoxDiscountAccount
        '
        Me.TextBoxDiscountAccount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDiscountAccount.Location = New System.Drawing.Point(408, 126)
        Me.TextBoxDiscountAccount.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TextBoxDiscountAccount.Name = "TextBoxDiscountAccount"
        Me.TextBoxDiscountAccount.Size = New System.Drawing.Size(59, 23)
        Me.TextBoxDiscountAccount.TabIndex = 8
        Me.TextBoxDiscountAccount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxMaxOpenItemDifferenceAmount
        '
        Me.TextBoxMaxOpenItemDifferenceAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMaxOpenItemDifferenceAmount.Location = New System.Drawing.Point(377, 161)
        Me.TextBoxMaxOpenItemDifferenceAmount.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TextBoxMaxOpenItemDifferenceAmount.Name = "TextBoxMaxOpenItemDifferenceAmount"
        Me.TextBoxMaxOpenItemDifferenceAmount.Size = New System.Drawing.Size(59, 23)
        Me.TextBoxMaxOpenItemDifferenceAmount.TabIndex = 10
        Me.TextBoxMaxOpenItemDifferenceAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(33, 163)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(322, 15)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Max. Abweichung zwischen Rechnung und Zahlung in EUR:"
        '
        'frmAssistancePartnerSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(679, 280)
        Me.Controls.Add(Me.TextBoxMaxOpenItemDifferenceAmount)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxDiscountAccount)
        Me.Controls.Add(Me.TextBoxDiscountAccountRegularVATBookingKey)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxClearanceAccount)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxSettlementAccount)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextboxDebtorAccount)
        Me.Controls.Add(Me.Label5)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "frmAssistancePartnerSettings"
        Me.Text = "frmAssistancePartner"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextboxDebtorAccount As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TextBoxSettlementAccount As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBoxClearanceAccount As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBoxDiscountAccountRegularVATBookingKey As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBoxDiscountAccount As TextBox
    Friend WithEvents TextBoxMaxOpenItemDifferenceAmount As TextBox
    Friend WithEvents Label4 As Label
End Class
