Imports System.IO

Public Class StartTests
    <Fact>
    Public Sub FirstRunOpensProfileAndEndsWithoutOne()
        Fresh()
        Dim shown As String = Nothing
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In New ArrayList(Application.OpenForms)
                                   shown = f.GetType().Name
                                   f.Close()
                               Next
                           End Sub
        t.Start()
        bees.MainForm.Main()
        t.Stop()
        Assert.Equal("Profile", shown)
        Assert.False(File.Exists("C:/DATA/pprofile.bee"))
    End Sub

    <Fact>
    Public Sub MainWindowButtonsOpenTheirWindows()
        Fresh()
        Dim m As New bees.MainForm
        m.Show()
        m.CheckBox1.Checked = True
        For Each b In {m.Button1, m.Button2, m.Button3, m.Button4}
            b.PerformClick()
        Next
        Dim names = Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType().Name).ToArray()
        Assert.Equal({"MainForm", "Practice", "Scramble", "Tools", "Register"}, names)
        Assert.True(CType(Application.OpenForms(1), bees.Practice).timely)
        Dim register = Application.OpenForms(4)
        register.Close()
        m.Button4.PerformClick()
        Assert.Same(register, Application.OpenForms(4))
        Assert.True(register.Visible)
    End Sub
End Class
