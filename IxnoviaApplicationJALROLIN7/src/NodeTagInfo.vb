' Bundles a description, a NodeTypes value, a form and an arbitrary logic object into one object.
Imports System.ComponentModel
Imports ixnoviaUniversal

Friend Class NodeTagInfo

    Private _Description As String = ""
    Private _NodeType As NodeTypes
    ''' <summary>
    ''' Nothing is accepted when no form belongs to the entry.
    ''' </summary>
    Private _Form As System.Windows.Forms.Form = Nothing

    Sub New(ByVal description As String, ByVal nodeType As NodeTypes, ByVal logicObjekt As Object, ByVal form As System.Windows.Forms.Form)
        Me.Description = description
        Me.NodeType = nodeType
        Me.Form = form
        ' The logic object can be set only here. Unlike the other three values, it has no setter.
        _LogicObject = logicObjekt
    End Sub

    Friend Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property

    Friend Property NodeType() As NodeTypes
        Get
            Return _NodeType
        End Get
        Set(ByVal value As NodeTypes)
            _NodeType = value
        End Set
    End Property

    Friend Property Form() As System.Windows.Forms.Form
        Get
            Return _Form
        End Get
        Set(ByVal value As System.Windows.Forms.Form)
            _Form = value
        End Set
    End Property


    Private _LogicObject As Object = Nothing

    Public ReadOnly Property LogicObject As Object
        Get
            Return _LogicObject
        End Get
    End Property

End Class
