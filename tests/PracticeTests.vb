Imports System.IO

Public Class PracticeTests
    ''' <summary>
    ''' Collects what is written to the console, where the Agent character writes each spoken word
    ''' and animation as "Name: text", so the test can check what Merlin said.
    ''' </summary>
    Private said As StringWriter

    ''' <summary>
    ''' Each call starts from an empty data folder with a four-line word bank, then opens Practice
    ''' and presses start with the given list index; an index of -1 leaves no level selected.
    ''' </summary>
    Private Function Start(ByVal level As Integer, Optional ByVal timely As Boolean = False) As bees.Practice
        Fresh()
        ' Each line is either "word,sentence," or a bare word. At level 0 the assertions below
        ' expect cat, dog and sun to be spoken and house never, so the level decides which lines
        ' are used.
        Save("words.bee", "cat,The cat sat," & vbCrLf & "house" & vbCrLf & "dog" & vbCrLf & "sun,The sun is hot," & vbCrLf)
        said = New StringWriter
        Console.SetOut(said)
        Dim p As New bees.Practice With {.timely = timely}
        p.Show()
        p.ListBox1.SelectedIndex = level
        p.Button1.PerformClick()
        Return p
    End Function

    <Fact>
    Public Sub MerlinSaysTheWordsOfTheLevelAndTheAnswersAreScored()
        Dim p = Start(0)
        ' Carriage returns are removed because WriteLine may end lines with CRLF. The vbLf after
        ' "cat" makes sure the whole word was spoken and not just a prefix of something longer.
        Assert.Contains("Merlin: cat" & vbLf, said.ToString().Replace(vbCr, ""))
        ' Typing the answer into the box is enough to score it and move on to the next word; no
        ' button is pressed.
        p.TextBox1.Text = "cat"
        Assert.Contains("Merlin: dog", said.ToString())
        p.TextBox1.Text = "dgo"
        p.TextBox1.Text = "sun"
        ' A wrong answer is shown as the word, four tabs, then "(X)" and what was typed.
        Assert.Contains("dog" & vbTab & vbTab & vbTab & vbTab & "(X)dgo", p.RichTextBox1.Text)
        ' Two correct answers out of three gives 2/3 = 66.7, which is shown rounded as 67%.
        Assert.Equal("(Total number of words= 3 ) ( Correct Answers= 2 ) ( Wrong answers=1) (67%)", p.Label2.Text)
        ' The score line holds today's date, the activity, the level's caption, then the total,
        ' correct and wrong counts, each followed by a comma.
        Assert.Equal(Today.Date & ",Practice,Levels 2-3 (Very Easy),3,2,1," & vbCrLf, Data("scores.bee"))
        Assert.DoesNotContain("house", said.ToString())
    End Sub

    <Fact>
    Public Sub ResultsButtonClosesTheActivityWithTheTotals()
        Dim p = Start(1)
        p.TextBox1.Text = "cat"
        ' The round is ended after one answer, yet the expected line shows a total of 2 with 1
        ' correct and 0 wrong.
        p.Button2.PerformClick()
        Assert.Equal(Today.Date & ",Practice,Levels 3-4 (Easy),2,1,0," & vbCrLf, Data("scores.bee"))
        Assert.True(p.Button1.Enabled)
    End Sub

    <Fact>
    Public Sub StartRefusesNoLevelAndALevelWithoutWords()
        Dim p = Start(-1)
        Assert.Equal("No level|Please select a level first!", Last())
        p.TextBox1.Text = "cat"
        p.ListBox1.SelectedIndex = 0
        p.Button1.PerformClick()
        p.Button2.PerformClick()
        p.timely = True
        ' Index 5 is a level that has no words in this bank. Even in timed mode the timer must
        ' stay off after the refusal.
        p.ListBox1.SelectedIndex = 5
        p.Button1.PerformClick()
        Assert.Equal("No Words|No more words, for this specific level was found.", Last())
        Assert.False(p.Timer1.Enabled)
        p.TextBox1.Text = "cat"
        ' After a refused start, an answer is not scored.
        Assert.DoesNotContain("cat", p.RichTextBox1.Text)
        p.Close()
        File.Delete("C:/DATA/words.bee")
        p = New bees.Practice With {.timely = True}
        p.Show()
        p.ListBox1.SelectedIndex = 0
        p.Button1.PerformClick()
        Assert.Equal("NO data file|Word file missing!Check the FAQ or contact us!", Last())
        Assert.False(p.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub TimedModeMovesOnByItself()
        ' In timed mode Timer1 moves to the next word without any answer. The loop pumps messages
        ' so the timer can tick, and it gives up after three seconds.
        Dim p = Start(0, True)
        Dim stopAt = Now.AddSeconds(3)
        Do Until said.ToString().Contains("Merlin: dog") Or Now > stopAt
            Application.DoEvents()
        Loop
        Assert.Contains("Merlin: dog", said.ToString())
        Assert.True(p.PictureBox2.Visible)
    End Sub

    <Fact>
    Public Sub ClickingMerlinRepeatsTheWordAndDoubleClickingSaysTheSentence()
        Dim p = Start(0)
        ' Merlin stands in its own small window titled with the character's name. Its first
        ' control is the label whose clicks raise the agent's events.
        Dim merlin = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Text = "Merlin").Controls(0)
        p.TextBox1.Text = "cat"
        Raise(merlin, "OnDoubleClick")
        p.TextBox1.Text = "dog"
        Raise(merlin, "OnDoubleClick")
        Raise(merlin, "OnDoubleClick")
        Raise(merlin, "OnClick")
        Dim lines = said.ToString().Replace(vbCr, "").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        ' The expected output shows the sentence for sun spoken lower-cased with its trailing
        ' comma. The word dog, which has no sentence, is only heard again.
        Assert.Equal({"Merlin: dog", "Merlin: (Wave)", "Merlin: dog", "Merlin: sun", "Merlin: (Wave)",
                      "Merlin: (DoMagic1)", "Merlin: the sun is hot,", "Merlin: sun", "Merlin: (Wave)", "Merlin: sun"}, lines.Skip(3).ToArray())
    End Sub
End Class
