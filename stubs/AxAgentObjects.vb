' Stand-in for Microsoft Agent's ActiveX control (AxAgentObjects / AgentObjects), which needs COM
' and Windows. The character speaks by writing "Name: text" to standard output.
Namespace AgentObjects
    Public Interface IAgentCtlCharacterEx
        Sub Show()
        Sub Speak(ByVal text As String)
        Sub Play(ByVal animation As String)
    End Interface
End Namespace

Namespace AxAgentObjects
    Public Class _AgentEvents_ClickEvent
    End Class

    Public Class _AgentEvents_DblClickEvent
    End Class

    Public Class _AgentEvents_DragStartEvent
    End Class

    Public Class AxAgent
        Inherits Control

        Public ReadOnly Characters As New AgentCharacters
        Private dragging As Boolean
        Public Event ClickEvent(ByVal sender As Object, ByVal e As _AgentEvents_ClickEvent)
        Public Event DblClick(ByVal sender As Object, ByVal e As _AgentEvents_DblClickEvent)
        Public Event DragStart(ByVal sender As Object, ByVal e As _AgentEvents_DragStartEvent)

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent ClickEvent(Me, New _AgentEvents_ClickEvent)
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent DblClick(Me, New _AgentEvents_DblClickEvent)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If e.Button = MouseButtons.Left And Not dragging Then RaiseEvent DragStart(Me, New _AgentEvents_DragStartEvent)
            dragging = e.Button = MouseButtons.Left
        End Sub
    End Class

    Public Class AgentCharacters
        Private ReadOnly loaded As New Collections.Generic.Dictionary(Of String, AgentCharacter)(StringComparer.OrdinalIgnoreCase)

        Public Sub Load(ByVal id As String, ByVal file As String)
            loaded(id) = New AgentCharacter(IO.Path.GetFileNameWithoutExtension(file))
        End Sub

        Default Public ReadOnly Property Item(ByVal id As String) As AgentObjects.IAgentCtlCharacterEx
            Get
                Return loaded(id)
            End Get
        End Property

        Public Sub Unload(ByVal id As String)
            loaded.Remove(id)
        End Sub
    End Class

    Public Class AgentCharacter
        Implements AgentObjects.IAgentCtlCharacterEx

        Private ReadOnly name As String

        Public Sub New(ByVal name As String)
            Me.name = name
        End Sub

        Public Sub Show() Implements AgentObjects.IAgentCtlCharacterEx.Show
            Play("Show")
        End Sub

        ' A \Map="spoken"="balloon"\ tag says its spoken part.
        Public Sub Speak(ByVal text As String) Implements AgentObjects.IAgentCtlCharacterEx.Speak
            Console.WriteLine(name & ": " & System.Text.RegularExpressions.Regex.Replace(text, "\\Map=""*(.*?)""*=""*.*?""*\\", "$1"))
        End Sub

        Public Sub Play(ByVal animation As String) Implements AgentObjects.IAgentCtlCharacterEx.Play
            Console.WriteLine(name & ": (" & animation & ")")
        End Sub
    End Class
End Namespace
