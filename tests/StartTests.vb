Imports System.Collections.Generic
Imports System.IO

Public Class StartTests
    <Fact>
    Public Sub FirstRunOpensProfileAndEndsWithoutOne()
        Fresh()
        Dim shown As String = Nothing
        ' Every 200 ms, closes all open forms and remembers the type name of the last one. Main
        ' waits inside ShowDialog, so closing the window is its only way out.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In New ArrayList(Application.OpenForms)
                                   shown = f.GetType().Name
                                   f.Close()
                               Next
                           End Sub
        t.Start()
        ' With no pprofile.bee, Main opens Profile first. Closing it without saving makes Main
        ' return before the log-on and Application.Run.
        bees.MainForm.Main()
        t.Stop()
        Assert.Equal("Profile", shown)
        Assert.False(File.Exists("C:/DATA/pprofile.bee"))
    End Sub

    <Fact>
    Public Sub MainWindowButtonsOpenEachWindowAndWaitUntilItIsClosed()
        Fresh()
        Dim m As New bees.MainForm
        m.Show()
        m.CheckBox1.Checked = True
        Dim seen As New List(Of Form)
        Dim closer As New Timer With {.Interval = 100}
        ' Skips hidden forms, the main window and Merlin's window. A Practice window is started at
        ' level 0 first, so its character loads, and then every form found is recorded and closed.
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In New ArrayList(Application.OpenForms)
                                        If Not f.Visible Or f Is m Or f.Text = "Merlin" Then Continue For
                                        If TypeOf f Is bees.Practice Then CType(f, bees.Practice).ListBox1.SelectedIndex = 0 : CType(f, bees.Practice).Button1.PerformClick()
                                        seen.Add(f)
                                        f.Close()
                                    Next
                                End Sub
        closer.Start()
        Dim buttons = {m.Button1, m.Button2, m.Button3, m.Button4, m.Button4}
        Try
            For i = 0 To buttons.Length - 1
                buttons(i).PerformClick()
                ' Each button's ShowDialog returns only after the timer has closed the window, so
                ' each click adds exactly one form to the list.
                Assert.Equal(i + 1, seen.Count)
            Next
        Finally
            closer.Dispose()
        End Try
        Assert.Equal({"Practice", "Scramble", "Tools", "Register", "Register"}, seen.Select(Function(f) f.GetType().Name))
        Assert.True(CType(seen(0), bees.Practice).timely)
        ' Both Register clicks show the same instance.
        Assert.Same(seen(3), seen(4))
        ' Disposing Practice also closes Merlin's window, because the characters close when their
        ' agent control is disposed.
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) f.Text = "Merlin")
    End Sub
End Class
