Public Class update
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub update_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' The caller writes the files without returning to the message loop, so the label is
        ' painted now.
        If Visible Then Refresh()
    End Sub
End Class
