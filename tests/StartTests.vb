Imports System.IO

Public Class StartTests
    <Fact>
    Public Sub FirstRunOpensProfileAndEndsWithoutOne()
        Fresh()
        Dim shown As String = Nothing
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   shown = f.GetType().Name
                                   f.Close()
                                   Exit For
                               Next
                           End Sub
        t.Start()
        bees.MainForm.Main()
        t.Stop()
        Assert.Equal("Profile", shown)
        Assert.False(File.Exists("C:/DATA/pprofile.bee"))
    End Sub
End Class
