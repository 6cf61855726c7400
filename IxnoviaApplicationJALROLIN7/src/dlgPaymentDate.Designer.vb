<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgPaymentDate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TextBoxPaymentDate = New System.Windows.Forms.TextBox()
        Me.LabelPaymentDate = New System.Windows.Forms.Label()
        Me.LabelMessage = New System.Windows.Forms.Label()
        Me.LabelSettlementNr = New System.Windows.Forms.Label()
        Me.TextBoxSettlementNr = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(299, 144)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(170, 33)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Location = New System.Drawing.Point(4, 3)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(77, 27)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Location = New System.Drawing.Point(89, 3)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(77, 27)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'TextBoxPaymentDate
        '
        Me.TextBoxPaymentDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPaymentDate.Location = New System.Drawing.Point(266, 86)
        Me.TextBoxPaymentDate.Name = "TextBoxPaymentDate"
        Me.TextBoxPaymentDate.Size = New System.Drawing.Size(65, 23)
        Me.TextBoxPaymentDate.TabIndex = 4
        '
        'LabelPaymentDate
        '
        Me.LabelPaymentDate.AutoSize = True
        Me.LabelPaymentDate.Location = New System.Drawing.Point(22, 86)
        Me.LabelPaymentDate.Name = "LabelPaymentDate"
        Me.LabelPaymentDate.Size = New System.Drawing.Size(238, 15)
        Me.LabelPaymentDate.TabIndex = 3
        Me.LabelPaymentDate.Text = "Wertstellungsdatum des Zahlungseingangs:"
        '
        'LabelMessage
        '
        Me.LabelMessage.Location = New System.Drawing.Point(22, 19)
        Me.LabelMessage.Name = "LabelMessage"
        Me.LabelMessage.Size = New System.Drawing.Size(337, 26)
        Me.LabelMessage.TabIndex = 0
        '
        'LabelSettlementNr
        '
        Me.LabelSettlementNr.AutoSize = True
        Me.LabelSettlementNr.Location = New System.Drawing.Point(109, 60)
        Me.LabelSettlementNr.Name = "LabelSettlementNr"
        Me.LabelSettlementNr.Size = New System.Drawing.Size(151, 15)
        Me.LabelSettlementNr.TabIndex = 1
        Me.LabelSettlementNr.Text = "Nummer des Zahlungsavis:"
        '
        'TextBoxSettlementNr
        '
        Me.TextBoxSettlementNr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSettlementNr.Location = New System.Drawing.Point(266, 57)
        Me.TextBoxSettlementNr.Name = "TextBoxSettlementNr"
        Me.TextBoxSettlementNr.Size = New System.Drawing.Size(138, 23)
        Me.TextBoxSettlementNr.TabIndex = 2
        '
        'dlgPaymentDate
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(479, 191)
        Me.Controls.Add(Me.LabelSettlementNr)
        Me.Controls.Add(Me.TextBoxSettlementNr)
        Me.Controls.Add(Me.LabelMessage)
        Me.Controls.Add(Me.LabelPaymentDate)
        Me.Controls.Add(Me.TextBoxPaymentDate)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgPaymentDate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wertstellungsdatum eingeben"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TextBoxPaymentDate As TextBox
    Friend WithEvents LabelPaymentDate As Label
    Friend WithEvents LabelMessage As Label
    Friend WithEvents LabelSettlementNr As Label
    Friend WithEvents TextBoxSettlementNr As TextBox
End Class
