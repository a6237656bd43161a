Imports System.Collections.Generic
Imports System.IO
Imports System.Reflection

' Runs the program's forms in a fresh data folder and answers the dialogs that they open.
Module Ui
    Public Seen As New List(Of String)      ' "caption|text" of every message box, in order
    Public Inputs As New Queue(Of String)   ' what to type into the next InputBox prompts
    Public Dialog As OpenFileDialog         ' the open dialog to answer with FileToOpen
    Public FileToOpen As String
    Private ticker As Timer

    ' A working folder whose C:/DATA, with the links C:/data and c:, receives every spelling of
    ' the program's data paths.
    Function Fresh() As String
        For Each f As Form In New ArrayList(Application.OpenForms)
            f.Close()
            f.Dispose()
        Next
        Dim root = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(root, "C:", "DATA"))
        Process.Start("ln", "-s DATA " & root & "/C:/data").WaitForExit()
        Process.Start("ln", "-s C: " & root & "/c:").WaitForExit()
        Environment.CurrentDirectory = root
        Seen.Clear() : Inputs.Clear() : Dialog = Nothing
        If ticker IsNot Nothing Then ticker.Dispose()
        ticker = New Timer With {.Interval = 50}
        AddHandler ticker.Tick, AddressOf Answer
        ticker.Start()
        Return Path.Combine(root, "C:", "DATA")
    End Function

    Function Data(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine("C:", "DATA", name))
    End Function

    Sub Save(ByVal name As String, ByVal text As String)
        File.WriteAllText(Path.Combine("C:", "DATA", name), text)
    End Sub

    Function Last() As String
        Return If(Seen.Count = 0, "", Seen(Seen.Count - 1))
    End Function

    ' Raises a control's protected event method, as a click or double click of the mouse does.
    Sub Raise(ByVal c As Control, ByVal method As String)
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Function Member(ByVal o As Object, ByVal name As String) As Object
        Dim t = o.GetType()
        Do Until t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance) IsNot Nothing
            t = t.BaseType
        Loop
        Return t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        If Dialog IsNot Nothing AndAlso CType(Member(Dialog, "fileNameComboBox"), Control).Visible Then
            Dim d = Dialog
            Dialog = Nothing
            CType(Member(d, "fileNameComboBox"), Control).Text = FileToOpen
            CType(Member(d, "openSaveButton"), Button).PerformClick()
        End If
        For Each f As Form In New ArrayList(Application.OpenForms)
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Seen.Add(f.Text & "|" & CStr(Member(f, "msgbox_text")))
                f.DialogResult = DialogResult.Yes
            ElseIf f.GetType() Is GetType(Form) AndAlso f.Visible Then
                ' InputBox's prompt: a plain form with a text box and an OK button
                f.Owner = Nothing   ' Mono's finalizer fails on an owned form that was never disposed
                For Each c As Control In f.Controls
                    If TypeOf c Is TextBox Then c.Text = If(Inputs.Count > 0, Inputs.Dequeue(), "")
                Next
                For Each c As Control In f.Controls
                    If c.Text = "OK" Then CType(c, Button).PerformClick()
                Next
            End If
        Next
    End Sub
End Module
