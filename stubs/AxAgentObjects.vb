' Stand-in for Microsoft Agent's ActiveX control (AxAgentObjects / AgentObjects), which needs COM
' and Windows. The character is a small window with its name; it speaks by writing "Name: text"
' to standard output.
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

        Public ReadOnly Characters As AgentCharacters
        Public Event ClickEvent(ByVal sender As Object, ByVal e As _AgentEvents_ClickEvent)
        Public Event DblClick(ByVal sender As Object, ByVal e As _AgentEvents_DblClickEvent)
        Public Event DragStart(ByVal sender As Object, ByVal e As _AgentEvents_DragStartEvent)
        Private dragging As Boolean

        Public Sub New()
            Characters = New AgentCharacters(Me)
        End Sub

        ' A character stands in a small window of its own, as Agent's do. Clicking, double-clicking
        ' or dragging it raises this control's events.
        Friend Function NewWindow(ByVal name As String) As Form
            Dim window As New Form With {.Text = name, .Owner = FindForm(), .ShowInTaskbar = False,
                .FormBorderStyle = FormBorderStyle.FixedToolWindow, .ClientSize = New Drawing.Size(90, 60),
                .StartPosition = FormStartPosition.Manual, .Location = PointToScreen(Drawing.Point.Empty)}
            Dim face As New Label With {.Text = name, .Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter}
            window.Controls.Add(face)
            AddHandler face.Click, Sub() RaiseEvent ClickEvent(Me, New _AgentEvents_ClickEvent)
            AddHandler face.DoubleClick, Sub() RaiseEvent DblClick(Me, New _AgentEvents_DblClickEvent)
            AddHandler face.MouseMove, Sub(sender As Object, e As MouseEventArgs)
                                           If e.Button = MouseButtons.Left And Not dragging Then RaiseEvent DragStart(Me, New _AgentEvents_DragStartEvent)
                                           dragging = e.Button = MouseButtons.Left
                                       End Sub
            Return window
        End Function
    End Class

    Public Class AgentCharacters
        Private ReadOnly agent As AxAgent
        Private ReadOnly loaded As New Collections.Generic.Dictionary(Of String, AgentCharacter)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal agent As AxAgent)
            Me.agent = agent
            ' The characters go away with the control that loaded them.
            AddHandler agent.Disposed, Sub()
                                           For Each c In loaded.Values
                                               c.window.Close()
                                           Next
                                       End Sub
        End Sub

        Public Sub Load(ByVal id As String, ByVal file As String)
            Unload(id)
            loaded(id) = New AgentCharacter(agent.NewWindow(IO.Path.GetFileNameWithoutExtension(file)))
        End Sub

        Default Public ReadOnly Property Item(ByVal id As String) As AgentObjects.IAgentCtlCharacterEx
            Get
                Return loaded(id)
            End Get
        End Property

        Public Sub Unload(ByVal id As String)
            If loaded.ContainsKey(id) Then loaded(id).window.Close()
            loaded.Remove(id)
        End Sub
    End Class

    Public Class AgentCharacter
        Implements AgentObjects.IAgentCtlCharacterEx

        Friend ReadOnly window As Form

        Public Sub New(ByVal window As Form)
            Me.window = window
        End Sub

        ' Agent's character never takes the focus from the program's window, so the owner's
        ' control gets it back.
        Public Sub Show() Implements AgentObjects.IAgentCtlCharacterEx.Show
            window.Show()
            If window.Owner IsNot Nothing Then window.Owner.ActiveControl?.Focus()
            Play("Show")
        End Sub

        ' A \Map="spoken"="balloon"\ tag says its spoken part.
        Public Sub Speak(ByVal text As String) Implements AgentObjects.IAgentCtlCharacterEx.Speak
            Console.WriteLine(window.Text & ": " & System.Text.RegularExpressions.Regex.Replace(text, "\\Map=""*(.*?)""*=""*.*?""*\\", "$1"))
        End Sub

        Public Sub Play(ByVal animation As String) Implements AgentObjects.IAgentCtlCharacterEx.Play
            Console.WriteLine(window.Text & ": (" & animation & ")")
        End Sub
    End Class
End Namespace
