''' <summary>
''' Tests the Scramble activity. Button4 draws a word from words.bee and shows it scrambled; NewWord
''' works out which saved word it is, and the guess buttons are then checked against it. A right
''' guess shows "YES!" and disables Button2, while three wrong guesses reveal the word and the
''' number of tries. Without words.bee, Button4 reports the missing file through a message box.
''' </summary>
Public Class ScrambleTests
    Private Function NewWord(ByVal s As bees.Scramble) As String
        s.Button4.PerformClick()
        ' Sorting the letters makes a scrambled word match its original, e.g. "pplae" and "apple"
        ' both become "aelpp". Single fails if no word or more than one word matches.
        Dim sorted = Function(w As String) New String(w.ToCharArray().OrderBy(Function(c) c).ToArray())
        Return {"apple", "banana", "cherry"}.Single(Function(w) sorted(w) = sorted(s.TextBox1.Text))
    End Function

    <Fact>
    Public Sub ANewWordIsScrambledAndTheRightGuessSaysYes()
        Fresh()
        Save("words.bee", "apple,An apple a day," & vbCrLf & "banana" & vbCrLf & "cherry" & vbCrLf)
        Dim s As New bees.Scramble
        s.Show()
        s.TextBox2.Text = NewWord(s)
        s.Button1.PerformClick()
        Assert.True(s.Label3.Visible)
        Assert.Equal("YES!", s.Label3.Text)
        Assert.False(s.Button2.Enabled)
    End Sub

    <Fact>
    Public Sub ThreeWrongGuessesShowTheWord()
        Fresh()
        Save("words.bee", "apple,An apple a day," & vbCrLf & "banana" & vbCrLf & "cherry" & vbCrLf)
        Dim s As New bees.Scramble
        s.Show()
        Dim word = NewWord(s)
        s.TextBox2.Text = "zzz"
        s.Button1.PerformClick()
        word = NewWord(s)
        Assert.False(s.Button2.Enabled)
        For Each b In {s.Button1, s.Button2, s.Button3}
            s.TextBox2.Text = "zzz"
            b.PerformClick()
        Next
        Assert.Equal("Try again!", s.Label3.Text)
        Assert.Equal(word, s.TextBox1.Text)
        Assert.Equal("You tried 3 times.", s.Label2.Text)
    End Sub

    <Fact>
    Public Sub AMissingWordFileIsReported()
        Fresh()
        Dim s As New bees.Scramble
        s.Show()
        s.Button4.PerformClick()
        Assert.Equal("NO data file|Word file missing!Check the FAQ or contact us!", Last())
    End Sub
End Class
