Public Class update
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub update_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged, MyBase.Shown
        ' The caller writes the files without returning to the message loop, so the label is
        ' painted now. Mono maps the window after VisibleChanged and then raises Shown at once,
        ' so the paint is done from the queue.
        If Visible Then Application.DoEvents()
    End Sub
End Class
