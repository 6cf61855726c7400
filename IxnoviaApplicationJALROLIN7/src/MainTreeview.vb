' Shows the settings of one Session as a borderless tree. Build swaps in the new session and moves
' the MandateSettingsChanged subscription to it. It then closes and disposes every form held by
' the old nodes and adds a root node labelled with the mandate name and number, with two child
' nodes. Each child node carries a NodeTagInfo holding its logic object and a newly created
' settings form. GetNode finds nodes by form name or logic object, Unload closes all attached
' forms, and the event handler keeps the root text current. Under Option Compare Text, form-name
' comparisons here ignore case.
Option Compare Text

Imports ixnoviaUniversal

Friend Class MainTreeview
    Inherits System.Windows.Forms.TreeView

#Region "Objektvariablen"

    ''' <summary>
    ''' Set only by Build, which also moves the event subscription whenever this reference changes.
    ''' </summary>
    Private _Session As Session = Nothing
    ''' <summary>
    ''' Kept so Session_MandateSettingsChanged can rename the top node without searching the tree.
    ''' </summary>
    Private Property RootInfoNode As Windows.Forms.TreeNode = Nothing
    ''' <summary>
    ''' Re-entrancy guard: a Build call that arrives while another is running is ignored entirely.
    ''' </summary>
    Private Property TreeIsBuilding As Boolean = False

#End Region

#Region "Properties"

    Private ReadOnly Property Session As Session
        Get
            Return _Session
        End Get
    End Property

#End Region

    Friend Sub New()
        MyBase.New()

        ' HideSelection False keeps the selected node highlighted while focus is in the settings
        ' form.
        Me.HideSelection = False
        Font = New Drawing.Font("Segoe UI", 9)
        Me.BorderStyle = Windows.Forms.BorderStyle.None
    End Sub

    ''' <summary>
    ''' Passing Nothing unsubscribes from the old session, empties the tree and leaves it empty,
    ''' because the guard is released and building stops.
    ''' </summary>
    Friend Sub Build(newSession As Session)
        Dim canBuild As Boolean = True
        Dim activeFormName As String = ""
        Dim activeControlName As String = ""

        If TreeIsBuilding Then canBuild = False

        If canBuild Then
            ' The handler is detached before the session changes, so events from the old session
            ' no longer reach this tree.
            If Me.Session IsNot Nothing Then RemoveHandler Me.Session.MandateSettingsChanged, AddressOf Session_MandateSettingsChanged
            TreeIsBuilding = True
            _Session = newSession
            If Me.Session IsNot Nothing Then AddHandler Me.Session.MandateSettingsChanged, AddressOf Session_MandateSettingsChanged
            ' Nothing means start at Me.Nodes, so every form is closed and the whole tree is
            ' cleared before rebuilding.
            RemoveForms(Nothing)
            If Me.Session Is Nothing Then
                canBuild = False
                TreeIsBuilding = False
            End If
        End If

        If canBuild Then

            If Me.SelectedNode IsNot Nothing Then
                If TypeOf Me.SelectedNode.Tag Is NodeTagInfo Then
                    Dim nti As NodeTagInfo = DirectCast(Me.SelectedNode.Tag, NodeTagInfo)
                    If nti.Form IsNot Nothing Then
                        activeFormName = nti.Form.Name
                        If nti.Form.ActiveControl IsNot Nothing Then activeControlName = nti.Form.ActiveControl.Name
                    End If
                End If
            End If

            ' For example, name "Muster" and number 12 give the root text "Muster (12)".
            RootInfoNode = New TreeNode(Me.Session.MandateSettings.MandateSettingsRow.MandateName & " (" &
                                   Me.Session.MandateSettings.MandateSettingsRow.MandateNo.ToString & ")")
            ' The root has no logic object and no form, so GetNode by logic object skips it and
            ' the form-name search passes over it.
            RootInfoNode.Tag = New NodeTagInfo("Info", NodeTypes.Info, Nothing, Nothing)

            Me.Nodes.Add(RootInfoNode)

            Dim node As TreeNode

            node = New Windows.Forms.TreeNode("Einstellungen allgemein")
            node.Text = "Einstellungen allgemein"
            ' Each child node owns a form created here; RemoveForms and Unload close and dispose
            ' it later.
            node.Tag = New NodeTagInfo("Einstellungen allgemein", NodeTypes.MandateSettings, Me.Session.MandateSettings, New frmMandateSettings(Me.Session.MandateSettings))
            node.EnsureVisible()
            RootInfoNode.Nodes.Add(node)

            node = New Windows.Forms.TreeNode("Assistance-Partner")
            node.Text = "Assistance-Partner Einstellungen"
            node.Tag = New NodeTagInfo("Assistance-Partner Einstellungen", NodeTypes.Header, Me.Session.AssistancePartnerSettings, New frmAssistancePartnerSettings(Me.Session))
            node.EnsureVisible()
            RootInfoNode.Nodes.Add(node)

            Me.ExpandAll()

            ' Restoration runs only when a form name was captured. The node is found by form name,
            ' and the control is looked up by name among that form's top-level Controls.
            If activeFormName <> "" Then
                Dim nodeMemo As TreeNode = GetNode(activeFormName)
                If nodeMemo IsNot Nothing Then
                    Me.SelectedNode = nodeMemo
                    Dim nti As NodeTagInfo = DirectCast(Me.SelectedNode.Tag, NodeTagInfo)
                    If activeControlName <> "" Then
                        Dim c As System.Windows.Forms.Control = nti.Form.Controls(activeControlName)
                        c.Focus()
                        c.Select()
                    End If
                End If
            End If
            ' Writes the auto-property's backing field, releasing the guard set at the start of
            ' the build.
            _TreeIsBuilding = False

        End If

    End Sub

    ''' <summary>
    ''' Recursive. It closes and disposes each node's form and clears the reference in the tag, so
    ''' no later lookup reaches a disposed form.
    ''' </summary>
    Private Sub RemoveForms(nodes As System.Windows.Forms.TreeNodeCollection)
        If nodes Is Nothing Then
            nodes = Me.Nodes
        End If
        If nodes IsNot Nothing Then
            For Each node As TreeNode In nodes
                If node IsNot Nothing AndAlso node.Tag IsNot Nothing Then
                    Dim nti As NodeTagInfo = DirectCast(node.Tag, NodeTagInfo)
                    If nti.Form IsNot Nothing Then
                        nti.Form.Close()
                        nti.Form.Dispose()
                        nti.Form = Nothing
                    End If
                    If node.Nodes IsNot Nothing Then
                        RemoveForms(node.Nodes)
                    End If
                End If
            Next
            Me.Nodes.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Unlike RemoveForms, this closes and disposes the forms but leaves the nodes in the tree.
    ''' </summary>
    Friend Sub Unload()
        Unload(Me.Nodes)
    End Sub


    Private Sub Unload(startNodes As System.Windows.Forms.TreeNodeCollection)
        If startNodes IsNot Nothing AndAlso startNodes.Count > 0 Then
            For Each node As TreeNode In startNodes
                Dim nti As NodeTagInfo = DirectCast(node.Tag, NodeTagInfo)
                If nti.Form IsNot Nothing Then
                    nti.Form.Close()
                    nti.Form.Dispose()
                    nti.Form = Nothing
                End If
                If node.Nodes IsNot Nothing AndAlso node.Nodes.Count > 0 Then
                    Unload(node.Nodes)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Searches the tree depth-first by Form.Name and returns Nothing when the tree is empty.
    ''' </summary>
    Friend Function GetNode(formName As String) As System.Windows.Forms.TreeNode
        Dim node As System.Windows.Forms.TreeNode = Nothing
        If Me.Nodes IsNot Nothing AndAlso Me.Nodes.Count > 0 Then
            node = InnerGetNode(Me.Nodes, formName)
        End If
        Return node
    End Function

    Private Function InnerGetNode(nodes As System.Windows.Forms.TreeNodeCollection, formName As String) As System.Windows.Forms.TreeNode
        Dim node As System.Windows.Forms.TreeNode = Nothing
        For Each n As TreeNode In nodes
            If TypeOf n.Tag Is NodeTagInfo Then
                Dim nti As NodeTagInfo = DirectCast(n.Tag, NodeTagInfo)
                If nti.Form IsNot Nothing AndAlso nti.Form.Name = formName Then
                    node = n
                    Exit For
                End If
            End If
            If n.Nodes IsNot Nothing Then
                node = InnerGetNode(n.Nodes, formName)
            End If
        Next
        Return node
    End Function

    ''' <summary>
    ''' Flattens all nodes that have a logic object and returns the first whose LogicObject.Equals
    ''' the argument, or Nothing.
    ''' </summary>
    Friend Function GetNode(logicObject As Object) As System.Windows.Forms.TreeNode
        Dim node As System.Windows.Forms.TreeNode = Nothing
        Dim nodesList As List(Of TreeNode) = GetNodesWithLogicObjectsList(Me.Nodes)
        If nodesList.Any Then
            node = nodesList.Where(Function(n As TreeNode) DirectCast(n.Tag, NodeTagInfo).LogicObject.Equals(logicObject)).FirstOrDefault

        End If
        Return node
    End Function

    ''' <summary>
    ''' Collects nodes in pre-order, parent before children, and descends only below nodes tagged
    ''' with NodeTagInfo.
    ''' </summary>
    Private Function GetNodesWithLogicObjectsList(nodes As System.Windows.Forms.TreeNodeCollection) As List(Of TreeNode)
        Dim nodeList As New List(Of TreeNode)
        For Each n As TreeNode In nodes
            If n.Tag IsNot Nothing AndAlso TypeOf n.Tag Is NodeTagInfo Then
                If DirectCast(n.Tag, NodeTagInfo).LogicObject IsNot Nothing Then nodeList.Add(n)
                If n.Nodes IsNot Nothing AndAlso n.Nodes.Count > 0 Then nodeList.AddRange(GetNodesWithLogicObjectsList(n.Nodes))
            End If
        Next
        Return nodeList
    End Function

    ''' <summary>
    ''' Raised through the session when the mandate number or name changes, so the root label
    ''' follows edits.
    ''' </summary>
    Private Sub Session_MandateSettingsChanged(newMandateNo As Integer, newMandateName As String)
        RootInfoNode.Text = newMandateName & " (" & newMandateNo.ToString & ") "
    End Sub


End Class
