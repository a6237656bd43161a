''' <summary>
''' A word-unscrambling game form. Clicking Button4 picks a random line from a words file, takes the
''' text before the line's first comma as the secret word, and shows it shuffled in TextBox1. The
''' player types guesses into TextBox2 and gets three tries, one on each of Button1, Button2 and
''' Button3. A wrong guess disables the current button and enables the next, so the tries must go in
''' that order. PickedWord is set by Button4 and read by every check. A correct guess disables all
''' three buttons, and a wrong third try reveals the word.
''' </summary>
Public Class Scramble
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The unscrambled word of the current round, which each of the three checks compares against;
    ''' it is Nothing until the first round loads a word.
    ''' </summary>
    Private PickedWord As String
    Private WordLine As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Reads the file twice. The first pass counts lines so a line number can be drawn at random,
    ''' and the second pass stops at that line. The method then resets the controls so only the
    ''' first-try button is enabled.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim selWord As String
        Dim linecount As Integer
        Dim pickedline As Integer
        Dim linenumber As Integer

        Cursor.Current = Cursors.WaitCursor
        ' Hides the result shown in the previous round.
        If (Label3.Visible = True) Then
            Label3.Visible = False
        End If

        ' File number 1 serves both passes, so it must be closed before being reopened below. Only
        ' FileNotFoundException is caught here.
        Try
            FileOpen(1, "C:\DATA\words.bee", OpenMode.Input)
        Catch FNF As System.IO.FileNotFoundException
            MessageBox.Show("Word file missing!Check the FAQ or contact us!", "NO data file", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Counting pass: each LineInput consumes one line and its text is discarded.
        While EOF(1) = False
            LineInput(1)
            linecount += 1
        End While
        FileClose(1)
        Randomize()
        ' Rnd returns at least 0 and less than 1, so pickedline runs from 1 to linecount. With 10
        ' lines it is 1..10. With no lines, linecount is 0, pickedline is 1, and no line is picked
        ' below.
        pickedline = CInt(Int(linecount * Rnd() + 1))

        Try
            FileOpen(1, "C:\DATA\words.bee", OpenMode.Input)
        Catch FNF As System.IO.FileNotFoundException
            MessageBox.Show("Word file missing!Check the FAQ or contact us!", "NO data file", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        While EOF(1) = False
            WordLine = LineInput(1)
            ' IndexOf is zero-based, so it equals the number of characters before the comma, which
            ' Mid uses as a length from position 1. For example, "apple,fruit" gives "apple", and
            ' a line with no comma is taken whole.
            If (InStr(WordLine, ",") > 0) Then
                selWord = Mid(WordLine, 1, WordLine.IndexOf(","))
            Else
                selWord = WordLine
            End If
            linenumber += 1
            If (linenumber = pickedline) Then
                ' If no line matches, PickedWord keeps its previous value, or Nothing on the
                ' first round.
                PickedWord = selWord
                Exit While
            End If
        End While
        FileClose(1)

        ' The displayed letters are lowercased and trimmed. MaxLength then limits the guess to the
        ' length of that displayed text.
        TextBox1.Text = ScrambleWord(PickedWord)
        TextBox1.Text = LCase(TextBox1.Text.Trim)

        ' A fresh round enables only the first try; Button2 and Button3 wait until earlier tries
        ' fail.
        If (Button1.Enabled <> True) Then
            Button1.Enabled = True
        End If
        Button2.Enabled = False
        Button3.Enabled = False
        TextBox2.ResetText()
        TextBox2.Focus()
        TextBox2.Select()
        TextBox2.MaxLength = TextBox1.Text.Length

        Label2.Text = "You have 3 chances:"
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Copies the characters into slots 1 to n of the array; ReDim Word(n) makes n+1 slots, and
    ''' slot 0 is unused. Each slot i is then swapped with a random slot p from 1 to n, and slots 1
    ''' to n are joined in order. For "cat", if i=1 draws p=3, the array becomes t,a,c.
    ''' </summary>
    Private Function ScrambleWord(ByVal MyWord As String)
        Dim Scrambled As String
        Dim i As Integer
        Dim p As Integer
        Dim Word() As Char
        Dim MiddleMan As Char
        Dim WordLength As Integer

        ' When MyWord is Nothing, the message is shown and the function returns Nothing.
        Try
            WordLength = MyWord.Length()
        Catch ErrObj As NullReferenceException
            MessageBox.Show("Your words file is empty or has been deleted!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End Try

        ReDim Word(WordLength)

        For i = 1 To WordLength
            Word(i) = CChar(Mid(MyWord, i, 1))
        Next

        Randomize()
        ' p may equal i, which leaves that letter in place, so the result can match the original
        ' word.
        For i = 1 To WordLength
            p = CInt(Int(WordLength * Rnd() + 1))
            MiddleMan = Word(i)
            Word(i) = Word(p)
            Word(p) = MiddleMan
        Next

        For i = 1 To WordLength
            Scrambled &= CStr(Word(i))
        Next

        Return LCase(Scrambled)
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CheckTheWord1()
    End Sub
    ''' <summary>
    ''' First try. A match disables all three buttons and copies the guess into TextBox1. A miss
    ''' hands over to Button2 and clears the input.
    ''' </summary>
    Private Sub CheckTheWord1()
        Dim result As Integer

        Label2.Text = "You have 2 chances:"
        Try
            ' Both sides are trimmed and lowercased, so case and outer spaces never count against
            ' a guess. PickedWord is Nothing until a word is loaded.
            result = String.Compare(LCase(LTrim(PickedWord.TrimEnd)), LCase(LTrim(TextBox2.Text.TrimEnd)))
        Catch ErrObj As NullReferenceException
            MessageBox.Show("Your words file is empty or has been deleted!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' String.Compare returns 0 only when the two normalized strings are equal.
        If (result = 0) Then

            If (Label3.Visible <> True) Then
                Label3.Visible = True
                Label3.Text = "YES!"
                Label3.ForeColor = Color.Red
            End If
            If (Button1.Enabled = True) Then
                Button1.Enabled = False
            End If

            If (Button2.Enabled = True) Then
                Button2.Enabled = False
            End If

            If (Button3.Enabled = True) Then
                Button3.Enabled = False
            End If

            TextBox1.Text = TextBox2.Text
        Else

            ' The hand-over happens only while Button1 is enabled. The input is cleared and
            ' focused for the next guess.
            If (Button1.Enabled = True) Then
                Button1.Enabled = False
                Button2.Enabled = True
                TextBox2.ResetText()
                TextBox2.Focus()
                TextBox2.Select()
            End If
        End If
        Exit Sub

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.CheckTheWord2()
    End Sub
    ''' <summary>
    ''' Second try, which mirrors the first; a miss hands over from Button2 to Button3.
    ''' </summary>
    Private Sub CheckTheWord2()
        Dim result As Integer

        Label2.Text = "You have 1 chance:"
        Try
            result = String.Compare(LCase(LTrim(PickedWord.TrimEnd)), LCase(LTrim(TextBox2.Text.TrimEnd)))
        Catch ErrObj As NullReferenceException
            MessageBox.Show("Your words file is empty or has been deleted!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        If (result = 0) Then

            If (Label3.Visible <> True) Then
                Label3.Visible = True
                Label3.Text = "YES!"
                Label3.ForeColor = Color.Red
            End If
            If (Button1.Enabled = True) Then
                Button1.Enabled = False
            End If

            If (Button2.Enabled = True) Then
                Button2.Enabled = False
            End If

            If (Button3.Enabled = True) Then
                Button3.Enabled = False
            End If

            TextBox1.Text = TextBox2.Text
        Else

            If (Button2.Enabled = True) Then
                Button2.Enabled = False
                Button3.Enabled = True
                TextBox2.ResetText()
                TextBox2.Focus()
                TextBox2.Select()
            End If
        End If
        Exit Sub
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        checkfinalanswer()
    End Sub
    ''' <summary>
    ''' Final try. A miss ends the round by showing the word and "Try again!", and moves focus to
    ''' Button4 so a new round can start.
    ''' </summary>
    Private Sub checkfinalanswer()
        Label2.Text = "You tried 3 times."
        If (String.Compare(LCase(LTrim(PickedWord.TrimEnd)), LCase(LTrim(TextBox2.Text.TrimEnd))) = 0) Then

            If (Label3.Visible <> True) Then
                Label3.Visible = True
                Label3.Text = "YES!"
                Label3.ForeColor = Color.Red
            End If
            If (Button1.Enabled = True) Then
                Button1.Enabled = False
            End If

            If (Button2.Enabled = True) Then
                Button2.Enabled = False
            End If

            If (Button3.Enabled = True) Then
                Button3.Enabled = False
            End If

            TextBox1.Text = TextBox2.Text
        Else

            If (Button3.Enabled = True) Then
                Button3.Enabled = False
                ' Both boxes show the answer, so the player sees it beside their last attempt.
                TextBox1.Text = PickedWord
                TextBox2.Text = PickedWord
                Label3.Visible = True
                Label3.Text = "Try again!"
                Button4.Focus()
                Button4.Select()
            End If
        End If
        Exit Sub
    End Sub
End Class
