' Replacement for the maker's libraries Ixnovia.GUI and Ixnovia.Forms: the standard look, the
' 32x32 images, the splash screen, the password dialog, the wait window and the progress bar.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Ixnovia.GUI.WinControls.Controls

    Public Class IxnoviaStandards

        ''' <summary>
        ''' Gives a form and, when withChildren is set, all its controls the standard font and
        ''' colours.
        ''' </summary>
        Public Shared Sub SetIxnoviaStandards(form As Form, withChildren As Boolean)
            form.Font = New Font("Microsoft Sans Serif", 8.25F)
            form.BackColor = SystemColors.Control
            form.ForeColor = SystemColors.ControlText
            If withChildren Then
                For Each ctrl As Control In form.Controls
                    ctrl.Font = form.Font
                Next
            End If
        End Sub

    End Class

End Namespace

Namespace Ixnovia.GUI

    ''' <summary>
    ''' Images32 is a value, so the program's Images32.New compiles.
    ''' </summary>
    Public Module Resources

        Public ReadOnly Property Images32 As New ImageSet32

    End Module

    ''' <summary>
    ''' Plain 32x32 placeholder images: a framed square with the image's name, so a button can be
    ''' found.
    ''' </summary>
    Public Class ImageSet32

        Private Shared Function Blank(<Runtime.CompilerServices.CallerMemberName> Optional name As String = "") As Image
            Dim image As New Bitmap(32, 32)
            Using g As Graphics = Graphics.FromImage(image), font As New Font("Sans", 5.5F)
                g.Clear(Color.WhiteSmoke)
                g.DrawRectangle(Pens.Gray, 0, 0, 31, 31)
                g.DrawString(name, font, Brushes.Black, New RectangleF(1, 1, 30, 30))
            End Using
            Return image
        End Function

        Public ReadOnly Property [New] As Image = Blank()
        Public ReadOnly Property Convert As Image = Blank()
        Public ReadOnly Property Close As Image = Blank()
        Public ReadOnly Property Save As Image = Blank()
        Public ReadOnly Property Settings As Image = Blank()
        Public ReadOnly Property Delete As Image = Blank()
        Public ReadOnly Property Info As Image = Blank()
        Public ReadOnly Property Help As Image = Blank()
        Public ReadOnly Property RemoteMaintenance As Image = Blank()
        Public ReadOnly Property Directory As Image = Blank()
        Public ReadOnly Property Assistant As Image = Blank()

    End Class

End Namespace

Namespace Ixnovia.GUI.SplashScreen

    ''' <summary>
    ''' Shows product, serial number, versions, status line and data folder; closes itself after
    ''' autoCloseSeconds when above 0, else on OK.
    ''' </summary>
    Public Class SplashForm
        Inherits Form

        Private ReadOnly _Timer As New Timer

        Public Sub New(product As String, serialNo As String, programVersion As String, dbVersion As String,
                       statusLine As String, autoCloseSeconds As Integer, text As String, dataPath As String)
            Me.Text = If(text.Length > 0, text, product)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(480, 260)
            Dim label As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(12),
                .Text = product & vbNewLine & vbNewLine &
                        "Seriennummer: " & serialNo & vbNewLine &
                        "Programmversion: " & programVersion & vbNewLine &
                        "Datenbankversion: " & dbVersion & vbNewLine &
                        "Datenverzeichnis: " & dataPath & vbNewLine & vbNewLine & statusLine}
            Controls.Add(label)
            If autoCloseSeconds > 0 Then
                _Timer.Interval = autoCloseSeconds * 1000
                AddHandler _Timer.Tick, Sub()
                                            _Timer.Stop()
                                            Close()
                                        End Sub
                _Timer.Start()
            Else
                Dim ok As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
                Controls.Add(ok)
                AcceptButton = ok
            End If
        End Sub

    End Class

End Namespace

Namespace Ixnovia.GUI.WinControls

    ''' <summary>
    ''' Asks for a password (masked) with OK and Cancel.
    ''' </summary>
    Public Class dlgGetPassword
        Inherits Form

        Private ReadOnly _Prompt As New Label With {.Location = New Point(12, 12), .AutoSize = True}
        Private ReadOnly _Password As New TextBox With {.Location = New Point(12, 36), .Width = 300, .UseSystemPasswordChar = True}

        Public Sub New()
            Text = "Passwort"
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(324, 104)
            Dim ok As New Button With {.Text = "OK", .Location = New Point(156, 68), .DialogResult = DialogResult.OK}
            Dim cancel As New Button With {.Text = "Abbrechen", .Location = New Point(237, 68), .DialogResult = DialogResult.Cancel}
            Controls.AddRange({_Prompt, _Password, ok, cancel})
            AcceptButton = ok
            CancelButton = cancel
        End Sub

        Public Property Prompt As String
            Get
                Return _Prompt.Text
            End Get
            Set(value As String)
                _Prompt.Text = value
            End Set
        End Property

        Public ReadOnly Property Password As String
            Get
                Return _Password.Text
            End Get
        End Property

    End Class

    ''' <summary>
    ''' A small window with a waiting text.
    ''' </summary>
    Public Class frmStatusInfo
        Inherits Form

        Public Sub New(text As String)
            Me.Text = "Bitte warten"
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(320, 80)
            Controls.Add(New Label With {.Text = text, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
        End Sub

    End Class

End Namespace

Namespace Ixnovia.Forms

    ''' <summary>
    ''' A ProgressBar whose bar is drawn in Barcolor.
    ''' </summary>
    Public Class ixnoviaProgressBar
        Inherits ProgressBar

        Public Property Barcolor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

    End Class

End Namespace
