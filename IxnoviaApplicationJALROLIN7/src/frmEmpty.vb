''' <summary>
''' Empty page shown in the right panel when the selected node has no page of its own.
''' </summary>
Friend Class frmEmpty
    Inherits System.Windows.Forms.Form

    Friend Sub New()
        Ixnovia.GUI.WinControls.Controls.IxnoviaStandards.SetIxnoviaStandards(Me, True)
        ' A borderless child that fills its host, like the other pages.
        Me.TopLevel = False
        Me.Dock = DockStyle.Fill
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
    End Sub

End Class
