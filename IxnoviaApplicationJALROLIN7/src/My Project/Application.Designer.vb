Namespace My

    ''' <summary>
    ''' Starts the program with its main window.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Ixnovia.Application.JALROLIN_7.frmMain
        End Sub

    End Class

End Namespace
