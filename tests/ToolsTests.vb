Imports System.IO

Public Class ToolsTests
    Private Function Open() As bees.Tools
        Dim t As New bees.Tools
        t.Show()
        Return t
    End Function

    ''' <summary>
    ''' Renders the tree as "List(word/word)", with the lists joined by ";".
    ''' </summary>
    Private Function Tree(ByVal t As bees.Tools) As String
        Return String.Join(";", t.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text & "(" & String.Join("/", n.Nodes.Cast(Of TreeNode).Select(Function(w) w.Text)) & ")"))
    End Function

    ''' <summary>
    ''' Button3 puts the word and its sentence into the buffer; Button4 then adds the buffer to the
    ''' selected list.
    ''' </summary>
    Private Sub AddWord(ByVal t As bees.Tools, ByVal word As String, Optional ByVal sentence As String = "")
        t.TextBox1.Text = word
        t.TextBox3.Text = sentence
        t.Button3.PerformClick()
    End Sub

    <Fact>
    Public Sub WordsAddedToAListAreSavedWhenTheWordBankCloses()
        Fresh()
        Dim t = Open()
        ' A fresh folder starts with a single empty list called Main.
        Assert.Equal("Main()", Tree(t))
        AddWord(t, "cat", "The cat sat")
        AddWord(t, "dog")
        t.TreeView1.SelectedNode = t.TreeView1.Nodes(0)
        t.Button4.PerformClick()
        ' A word added with a sentence appears as "word,sentence,", and a bare word appears as
        ' itself. Adding empties the buffer.
        Assert.Equal("Main(cat,The cat sat,/dog)", Tree(t))
        Assert.Equal("", t.RichTextBox1.Text)
        t.Close()
        ' Closing the word bank writes lists.bee as name, path and trailing comma, and writes each
        ' list's words to that list's file.
        Assert.Equal("Main,c:\data\Main.bee," & vbCrLf, Data("lists.bee"))
        Assert.Equal("cat,The cat sat," & vbCrLf & "dog" & vbCrLf, Data("Main.bee"))
        Save("lists.bee", Data("lists.bee") & "Gone,c:\data\Gone.bee," & vbCrLf & "Animals,c:\data\Animals.bee," & vbCrLf)
        Save("Animals.bee", "lion" & vbCrLf)
        ' A listed file that does not exist shows as an empty list.
        Assert.Equal("Main(cat,The cat sat,/dog);Gone();Animals(lion)", Tree(Open()))
    End Sub

    <Fact>
    Public Sub AddingRefusesAnEmptyWordAnEmptyBufferAndNoList()
        Fresh()
        Save("lists.bee", "Main,c:\data\Main.bee," & vbCrLf)
        Save("Main.bee", "cat" & vbCrLf)
        Dim t = Open()
        ' An empty word is refused, and so is adding from an empty buffer.
        AddWord(t, "")
        Assert.StartsWith("Add|", Last())
        t.Button4.PerformClick()
        Assert.StartsWith("No Word|", Last())
        AddWord(t, "cat")
        t.Button4.PerformClick()
        ' Adding is refused both with no node selected and with a word selected instead of a list,
        ' and the list is left unchanged.
        Assert.StartsWith("No List|", Last())
        t.TreeView1.SelectedNode = t.TreeView1.Nodes(0).Nodes(0)
        t.Button4.PerformClick()
        Assert.StartsWith("No List|", Last())
        Assert.Equal("Main(cat)", Tree(t))
    End Sub

    <Fact>
    Public Sub ATextFileOpensIntoTheBufferAndAWorkbookIsRefused()
        Dim folder = Fresh()
        File.WriteAllText(Path.Combine(folder, "new.txt"), "apple" & vbLf & "pear" & vbLf)
        File.WriteAllText(Path.Combine(folder, "book.xls"), "apple")
        Dim t = Open()
        ' Ui's timer types FileToOpen into this dialog and presses Open.
        Dialog = t.OpenFileDialog1 : FileToOpen = Path.Combine(folder, "book.xls")
        t.Button2.PerformClick()
        Assert.Contains("Cannot be opened", Last())
        ' The workbook is refused and the buffer stays empty.
        Assert.Equal("", t.RichTextBox1.Text)
        Dialog = t.OpenFileDialog1 : FileToOpen = Path.Combine(folder, "new.txt")
        t.Button2.PerformClick()
        Assert.Equal("apple" & vbLf & "pear", t.RichTextBox1.Text.TrimEnd())
        ' The loaded file's path appears in the window title.
        Assert.Equal("Hosanna Editor - " & FileToOpen, t.Text)
    End Sub

    <Fact>
    Public Sub ANewListCanBeFilledMadeActiveSearchedAndDeleted()
        Fresh()
        Dim t = Open()
        ' The new list's name is read from an InputBox, answered from the queue.
        Inputs.Enqueue("Animals")
        t.MenuItem3.PerformClick()
        Assert.Equal("Main();Animals()", Tree(t))
        AddWord(t, "cat")
        AddWord(t, "dog")
        t.TreeView1.SelectedNode = t.TreeView1.Nodes(1)
        t.Button4.PerformClick()
        ' Making a list active copies its words into words.bee.
        t.MenuItem4.PerformClick()
        Assert.Equal("Active list|Animals is your active list now.", Last())
        Assert.Equal("cat" & vbCrLf & "dog" & vbCrLf, Data("words.bee"))
        Inputs.Enqueue("animals")
        t.MenuItem3.PerformClick()
        ' A list name that differs only in case is refused.
        Assert.Equal("Add a new list|There is already a list named animals.", Last())
        Assert.Equal("Main();Animals(cat/dog)", Tree(t))
        Assert.Equal("cat" & vbCrLf & "dog" & vbCrLf, Data("Animals.bee"))
        t.TextBox2.Text = " DOG"
        ' The search ignores case and surrounding spaces, then selects the match and colours it
        ' red.
        t.Button5.PerformClick()
        Assert.Equal("dog", t.TreeView1.SelectedNode.Text)
        Assert.Equal(Drawing.Color.Red, t.TreeView1.SelectedNode.BackColor)
        ' Deletes the selected word; a second search for it then fails.
        t.MenuItem1.PerformClick()
        Assert.Equal("Main();Animals(cat)", Tree(t))
        t.TextBox2.Text = "dog"
        t.Button5.PerformClick()
        Assert.StartsWith("Not found|", Last())
        t.TreeView1.SelectedNode = t.TreeView1.Nodes(0)
        t.MenuItem1.PerformClick()
        t.TreeView1.SelectedNode = t.TreeView1.Nodes(1)
        t.MenuItem1.PerformClick()
        ' Deleting Main keeps it, since two lists remain afterwards, while Animals is removed.
        ' MenuItem2 then empties the whole tree.
        Assert.Equal("Main()", Tree(t))
        t.MenuItem2.PerformClick()
        Assert.Equal("", Tree(t))
        t.MenuItem1.PerformClick()
        t.MenuItem4.PerformClick()
        Assert.StartsWith("No List Selected|", Last())
    End Sub

    <Fact>
    Public Sub ResultsShowTheScoresBetweenTwoDates()
        Fresh()
        Save("scores.bee", "1/10/2024,Practice,Levels 4-5,4,3,1," & vbCrLf & "3/2/2024,Practice,Levels 2-3 (Very Easy),9,7,2," & vbCrLf & "5/1/2024,Practice,Levels 4-5,2,2,0," & vbCrLf)
        Dim t = Open()
        t.TabControl1.SelectedIndex = 1
        t.DateTimePicker1.Value = New Date(2024, 2, 1)
        t.DateTimePicker2.Value = New Date(2024, 4, 1)
        t.Button8.PerformClick()
        ' The results are loaded into the RecentActivities table of the DataSet shown in
        ' DataGrid1.
        Dim rows = CType(t.DataGrid1.DataSource, Data.DataSet).Tables("RecentActivities").Rows
        Assert.Equal(1, rows.Count)
        ' Only the row between the two dates is kept. Its percentage is 7 of 9 = 77.78, rounded to
        ' two places.
        Assert.Equal({"3/2/2024", "Practice", "Levels 2-3 (Very Easy)", 9, 7, 2, 77.78}, rows(0).ItemArray)
        t.DateTimePicker1.Value = New Date(2024, 5, 1)
        t.Button8.PerformClick()
        ' A start date after the end date is refused.
        Assert.StartsWith("Bad Date Range|", Last())
    End Sub

    <Fact>
    Public Sub ContactAndAboutSayWhetherTheProgramIsRegistered()
        Fresh()
        Dim t = Open()
        t.TabControl1.SelectedIndex = 2
        t.Button7.PerformClick()
        ' Before register.bee exists, the About text says the version is unregistered and the
        ' contact text has no download link; once it exists, both change.
        Assert.StartsWith("You are using an unregistered version.", t.RichTextBox2.Text)
        t.Button6.PerformClick()
        Assert.DoesNotContain("Download here", t.RichTextBox2.Text)
        Save("register.bee", "Registered" & vbCrLf)
        t.Button7.PerformClick()
        Assert.DoesNotContain("unregistered", t.RichTextBox2.Text)
        t.Button6.PerformClick()
        Assert.StartsWith("Contoso Learning", t.RichTextBox2.Text)
        Assert.Contains("Download here", t.RichTextBox2.Text)
    End Sub

    <Fact>
    Public Sub TheSpellingCheckRunsBeforeTheBufferIsAdded()
        Fresh()
        Dim t = Open()
        AddWord(t, "cat")
        t.CheckBox1.Checked = True
        t.TreeView1.SelectedNode = t.TreeView1.Nodes(0)
        t.Button4.PerformClick()
        Assert.Contains("Spell Checker|The spelling check is complete.", Seen)
        Assert.Equal("Main(cat)", Tree(t))
    End Sub
End Class
