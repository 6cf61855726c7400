' Replacement for the maker's library ixnoviaUniversal: the Messenger that loads the program's
' message file and shows its messages.
Imports System.Xml

Namespace ixnoviaUniversal

    ''' <summary>
    ''' Holds the messages of a message file: &lt;Messages&gt;&lt;Message ID="n" Title="..."
    ''' Buttons="OkOnly|OkCancel|YesNo|YesNoCancel" Icon="Information|Exclamation|Critical|Question"&gt;
    ''' text with {0}, {1} ...&lt;/Message&gt;&lt;/Messages&gt;.
    ''' </summary>
    Public Class Messenger

        Private ReadOnly _Messages As New Dictionary(Of Integer, MessengerMessage)

        ''' <summary>
        ''' When set, Show answers with this result instead of showing a message box. Only a
        ''' test's own call sets it; the program never does.
        ''' </summary>
        Public Shared Property AutoAnswer As MsgBoxResult? = Nothing

        ''' <summary>
        ''' The IDs of the messages answered by AutoAnswer, in order, for a test to read.
        ''' </summary>
        Public Shared ReadOnly Property AutoAnswered As New List(Of Integer)

        Public Sub LoadMessageFile(fileName As String)
            Dim doc As New XmlDocument
            doc.Load(fileName)
            _Messages.Clear()
            For Each node As XmlElement In doc.SelectNodes("/Messages/Message")
                Dim msg As New MessengerMessage(CInt(node.GetAttribute("ID")), node.GetAttribute("Title"), node.InnerText.Trim)
                msg.Style = ParseStyle(node.GetAttribute("Buttons")) Or ParseStyle(node.GetAttribute("Icon"))
                _Messages(msg.ID) = msg
            Next
        End Sub

        Private Shared Function ParseStyle(name As String) As MsgBoxStyle
            If String.IsNullOrEmpty(name) Then Return MsgBoxStyle.OkOnly
            Return CType([Enum].Parse(GetType(MsgBoxStyle), name, True), MsgBoxStyle)
        End Function

        ''' <summary>
        ''' An unknown ID gives a message naming the ID.
        ''' </summary>
        Public Function Message(id As Integer) As MessengerMessage
            Dim msg As MessengerMessage = Nothing
            If Not _Messages.TryGetValue(id, msg) Then
                msg = New MessengerMessage(id, "Meldung", "Meldung " & id.ToString & " ist nicht vorhanden. {0} {1}")
            End If
            Return msg
        End Function

    End Class

    Public Class MessengerMessage

        Public ReadOnly Property ID As Integer
        Public ReadOnly Property Title As String
        Public ReadOnly Property Template As String
        Public Property Style As MsgBoxStyle = MsgBoxStyle.OkOnly

        Public Sub New(id As Integer, title As String, template As String)
            Me.ID = id
            Me.Title = title
            Me.Template = template
        End Sub

        ''' <summary>
        ''' The text with {i} replaced by the i-th parameter; missing parameters leave nothing.
        ''' </summary>
        Public Function Text(ParamArray params() As String) As String
            Dim result As String = Template.Replace("\n", vbNewLine)
            For i As Integer = 0 To 9
                Dim value As String = ""
                If params IsNot Nothing AndAlso i < params.Length AndAlso params(i) IsNot Nothing Then value = params(i)
                result = result.Replace("{" & i.ToString & "}", value)
            Next
            Return result.Trim
        End Function

        Public Function Show(ParamArray params() As String) As MsgBoxResult
            If Messenger.AutoAnswer.HasValue Then
                Messenger.AutoAnswered.Add(ID)
                Return Messenger.AutoAnswer.Value
            End If
            Return MsgBox(Text(params), Style, Title)
        End Function

    End Class

End Namespace
