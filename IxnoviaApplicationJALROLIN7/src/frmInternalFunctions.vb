''' <summary>
''' Imperator dialog: internal functions for support, such as releasing all data locks by hand.
''' Closing it ends the imperator mode.
''' </summary>
Friend Class frmInternalFunctions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set once by the constructor; both handlers call into it, so a Nothing here would fail on the
    ''' first click or on closing.
    ''' </summary>
    Private _Base As Base = Nothing
    Private WithEvents ButtonUnlock As New Button With {.Text = "Manuell entsperren", .Location = New Point(12, 12), .Size = New Size(200, 32)}
    ''' <summary>
    ''' When the dialog is shown modally, the Cancel DialogResult closes it without a click handler,
    ''' and CancelButton below gives Esc the same effect.
    ''' </summary>
    Private WithEvents ButtonClose As New Button With {.Text = "Schließen", .Location = New Point(12, 56), .Size = New Size(200, 32), .DialogResult = DialogResult.Cancel}

    Friend Sub New(base As Base)
        _Base = base
        Me.Text = "Interne Funktionen"
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(224, 100)
        Me.Controls.AddRange({ButtonUnlock, ButtonClose})
        Me.CancelButton = ButtonClose
        ' This comes after AddRange so that, with withChildren set, the two buttons are already in
        ' Controls and get the standard look.
        Ixnovia.GUI.WinControls.Controls.IxnoviaStandards.SetIxnoviaStandards(Me, True)
    End Sub

    Private Sub ButtonUnlock_Click(sender As Object, e As EventArgs) Handles ButtonUnlock.Click
        _Base.XMLUnlock()
    End Sub

    ''' <summary>
    ''' FormClosed is raised however the dialog is closed (button, Esc or title bar), so imperator
    ''' mode ends on every path.
    ''' </summary>
    Private Sub frmInternalFunctions_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        _Base.OnImperatormodusDeactivated()
    End Sub

End Class
