''' <summary>
''' Topmost, screen-centred notice that Base.CreateNewSession shows while replacing an existing
''' session; closing it holds the UI thread for half a second.
''' </summary>
Friend Class frmSessionChanging

#Region "Konstruktor"
    Friend Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        Me.TopLevel = True
        Me.TopMost = True
        Me.CenterToScreen()

    End Sub
#End Region

#Region "Formevents"

    Private Sub frmSessionChanging_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Pending window messages are processed first, then the 500 ms sleep blocks this thread
        ' before the close completes.
        My.Application.DoEvents()
        System.Threading.Thread.Sleep(500)
    End Sub

#End Region

End Class
