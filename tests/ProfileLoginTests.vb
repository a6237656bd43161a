''' <summary>
''' Drives the Profile and login forms. The tests save a profile from filled-in fields and read
''' pprofile.bee back, then log on against a saved profile and recover the log-on details from the
''' birth date. Ui's timer answers every message box and records it in Seen as "caption|text", and
''' the tests compare those captions in order. InputBox prompts take their answers from the Inputs
''' queue, one per prompt.
''' </summary>
Public Class ProfileLoginTests
    Private Function NewProfile(ByVal name As String, ByVal user As String, ByVal pass As String) As bees.Profile
        Dim p As New bees.Profile
        p.Show()
        p.TextBox1.Text = name : p.TextBox4.Text = user : p.TextBox5.Text = pass
        p.TextBox2.Text = "Oak School" : p.TextBox3.Text = "ann@example.org"
        p.DateTimePicker1.Value = New Date(2000, 7, 23)
        ' Moving the focus into the date picker and out again is what runs the birth-date check,
        ' as the under-age test shows.
        p.DateTimePicker1.Focus()
        p.TextBox2.Focus()
        Return p
    End Function

    <Fact>
    Public Sub ProfileIsSavedAndRefusesMissingFields()
        Fresh()
        NewProfile("", "ann", "pw").Button1.PerformClick()
        NewProfile("Ann Lee", "", "pw").Button1.PerformClick()
        NewProfile("Ann Lee", "ann", "").Button1.PerformClick()
        ' None of the three incomplete profiles leaves a file behind.
        Assert.False(IO.File.Exists("C:/DATA/pprofile.bee"))
        NewProfile("Ann Lee", "ann", "pw").Button1.PerformClick()
        Assert.Equal({"No name", "No email", "No Password", "Profile ready"}, Seen.ConvertAll(Function(s) s.Split("|"c)(0)).ToArray())
        ' The saved line holds the name, the birth date with the month first, the school, the
        ' e-mail, the username and the password, each followed by a comma.
        Assert.Equal("Ann Lee,07/23/2000,Oak School,ann@example.org,ann,pw," & vbCrLf, Data("pprofile.bee"))
    End Sub

    <Fact>
    Public Sub ProfileWarnsOnUnderAgeBirthDate()
        Fresh()
        Dim p = NewProfile("Tim", "tim", "pw")
        ' The birth date is set one day short of sixteen years, which is enough to raise the
        ' under-age warning.
        p.DateTimePicker1.Value = Today.AddYears(-16).AddDays(1)
        p.DateTimePicker1.Focus()
        p.TextBox2.Focus()
        Assert.StartsWith("Under age!|", Last())
        p.Button1.PerformClick()
        ' After the warning, the birth-date field is saved empty while the other fields are kept.
        Assert.Equal("Tim,,Oak School,ann@example.org,tim,pw," & vbCrLf, Data("pprofile.bee"))
    End Sub

    <Fact>
    Public Sub LoginWelcomesTheRightUserAndRefusesOthers()
        Fresh()
        Save("pprofile.bee", "Ann Lee,07/23/2000,Oak School,ann@example.org,ann,pw," & vbCrLf)
        Dim l As New bees.login
        l.Show()
        ' An empty username, then a missing password, then a wrong password give "No user", "No
        ' password" and "Error" in turn.
        l.Button1.PerformClick()
        l.TextBox1.Text = "ann" : l.Button1.PerformClick()
        l.TextBox2.Text = "bad" : l.Button1.PerformClick()
        l.Close()
        ' Closing is refused while no one is logged on, so the form is still visible.
        Assert.True(l.Visible)
        l.TextBox1.Text = "ann" : l.TextBox2.Text = "pw" : l.Button1.PerformClick()
        Assert.Equal({"No user", "No password", "Error", "Welcome"}, Seen.ConvertAll(Function(s) s.Split("|"c)(0)).ToArray())
        Assert.Equal("Welcome|Welcome back Ann Lee.", Last())
        Assert.True(l.loggedin)
        ' A successful log-on sets loggedin and hides the form.
        Assert.False(l.Visible)
    End Sub

    <Fact>
    Public Sub LostPasswordShowsTheLogOnForTheRightBirthDate()
        Fresh()
        Save("pprofile.bee", "Ann Lee,07/23/2000,Oak School,ann@example.org,ann,pw," & vbCrLf)
        Dim l As New bees.login
        l.Show()
        ' Each click on Label3 asks for a birth date and takes the next queued answer, so the
        ' first click gets the wrong date and the second gets the right one.
        Inputs.Enqueue("01/01/1999")
        Inputs.Enqueue("07/23/2000")
        Raise(l.Label3, "OnClick")
        Raise(l.Label3, "OnClick")
        Assert.Equal("Wrong date|Sorry, you have entered a wrong date!", Seen(0))
        Assert.Equal("Your Login Info|Your username is : ann and your password is: pw", Seen(1))
    End Sub
End Class
