''' <summary>
''' Progress window with a message label and a progress bar whose range and start value come from
''' the constructor. While work runs, callers update Message and ProgressValue, and the setters
''' repaint the controls. The message setter also pumps pending events, so the window stays current
''' during long loops on the UI thread. The Shown/VisibleChanged handler centers the window on
''' screen the first time it appears and each time it becomes visible again.
''' </summary>
Friend Class frmProgress
    Private _HasShown As Boolean = False

    Friend Sub New(ByVal message As String, min As Integer, max As Integer, Optional owner As Form = Nothing)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.        
        If owner IsNot Nothing Then
            Me.Owner = owner
        End If

        InitializeIxnoviaForm()
        LabelMessage.Text = message
        With ProgressBar1
            .Minimum = min
            .Maximum = max
            .Value = min
        End With
        ' Paints the initial state straight away, before any event processing.
        Me.Refresh()
    End Sub

    Private Sub InitializeIxnoviaForm()
        Me.DoubleBuffered = True
        Ixnovia.GUI.WinControls.Controls.IxnoviaStandards.SetIxnoviaStandards(Me, True)
    End Sub


    Friend Property Message() As String
        Set(ByVal value As String)
            ' When this is called from a thread other than the label's, the text is left
            ' unchanged.
            If Not LabelMessage.InvokeRequired Then
                LabelMessage.Text = value
                LabelMessage.Update()
                LabelMessage.Refresh()
                My.Application.DoEvents()
            End If
        End Set
        Get
            Return LabelMessage.Text
        End Get
    End Property
    Friend Property Min() As Integer
        Set(ByVal value As Integer)
            ProgressBar1.Minimum = value
        End Set
        Get
            Return ProgressBar1.Minimum
        End Get
    End Property
    Friend Property Max() As Integer
        Set(ByVal value As Integer)
            ProgressBar1.Maximum = value
        End Set
        Get
            Return ProgressBar1.Maximum
        End Get
    End Property
    Friend Property ProgressValue() As Integer
        Set(ByVal value As Integer)
            ' Negative values are ignored, and a repaint happens only when the value grows; for
            ' example, going from 3 to 5 repaints, while going from 5 to 5 or from 5 to 2 does
            ' not.
            If value >= 0 Then
                Dim oldValue As Integer = ProgressBar1.Value
                ProgressBar1.Value = value
                If Not ProgressBar1.InvokeRequired Then
                    If value > oldValue Then
                        ProgressBar1.Refresh()
                        LabelMessage.Refresh()
                    End If
                End If
            End If
        End Set
        Get
            Return ProgressBar1.Value
        End Get
    End Property


    Private Sub frmProgress_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown, Me.VisibleChanged
        Dim center As Boolean = False

        ' The first event always centers the window; later events center it only when the form is
        ' becoming visible, not when it is being hidden.
        If Not _HasShown Then
            center = True
            _HasShown = True
        Else
            center = Me.Visible
        End If

        If center Then
            Me.SuspendLayout()
            Me.CenterToScreen()
            Me.ResumeLayout()
            Me.LabelMessage.Refresh()
            Me.ProgressBar1.Refresh()
            My.Application.DoEvents()
            Me.Refresh()
        End If
    End Sub
End Class
