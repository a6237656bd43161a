Public Class MainForm
    Inherits System.Windows.Forms.Form

    ' Register hides itself instead of closing, so the one instance is shown again. Each window
    ' is modal: the activities share Visual Basic's file number 1, so one runs at a time. A modal
    ' window is only hidden when it closes, so the activities are disposed afterwards, Practice
    ' with Merlin's window.
    Private reg As New Register

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    <STAThread()> Public Shared Sub Main()
        ' The first run has no profile; without one there is nothing to log on to. Mono finds
        ' these paths with forward slashes only.
        If Not System.IO.File.Exists("C:/DATA/pprofile.bee") Then
            Dim first As New Profile
            first.ShowDialog()
            If Not System.IO.File.Exists("C:/DATA/pprofile.bee") Then Exit Sub
        End If
        ' login cancels its own closing until the log-on succeeds.
        Dim logon As New login
        logon.ShowDialog()
        Application.Run(New MainForm)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim p As New Practice
        p.timely = CheckBox1.Checked
        p.ShowDialog()
        p.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim s As New Scramble
        s.ShowDialog()
        s.Dispose()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim t As New Tools
        t.ShowDialog()
        t.Dispose()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        reg.ShowDialog()
        ' Mono enables the windows that ShowDialog disabled only when the dialog closes, and
        ' Register hides itself instead.
        Enabled = True
    End Sub
End Class
