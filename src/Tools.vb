Imports System.IO
''' <summary>
''' Manages word lists under C:\data. lists.bee holds one "name,path," line per list. Each list file
''' holds one entry per line. words.bee is the active list, and scores.bee holds the practice
''' records.
''' </summary>
Public Class Tools
    Inherits System.Windows.Forms.Form
    Private listWorked As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Cursor.Current = Cursors.WaitCursor 'set busy cursor
        Dim substr As String
        'if the textbox is not empty add the text to the list
        If TextBox1.Text <> "" Then
            'check textbox3 if not empty add the sentence and the word
            If TextBox3.Text <> "" Then
                ' The entry is stored as "word,sentence,", and searching takes the text before the
                ' first comma as the word. A word without a sentence is stored with no comma.
                substr = TextBox1.Text + "," + TextBox3.Text + ","
            Else
                substr = TextBox1.Text
            End If
            RichTextBox1.AppendText(substr.TrimEnd & vbCr)
            'erase previouse buffer from textboxes
            TextBox1.ResetText()
            TextBox3.ResetText()
        Else 'first box empty notify the user
            MessageBox.Show("Please enter a word (and use it in a sentence if you want to) before click Add button!", "Add", System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TextBox1.Focus()
            TextBox1.Select()
            Exit Sub
        End If
        'turn back the cursor to normal
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub addtolist1()
        Cursor.Current = Cursors.WaitCursor
        'if box is empty notify the user!
        If RichTextBox1.Text = "" Then
            MessageBox.Show("Please add at least one word.", "No Word", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cursor.Current = Cursors.Default
            Exit Sub
        End If
        'confirm if all the data in the file are words
        If MessageBox.Show("Your data should be plain text and only one word per line .Does your data meet these requirements?", "Add Word", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then ' User chose No.
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        ' The check runs before the save below, so the corrected text is what gets written. The
        ' text is saved as plain text so LineInput reads it back one line per entry.
        If Me.CheckBox1.Checked = True Then SpellOrGrammarCheck(True, RichTextBox1)
        'save the list into the temp file
        RichTextBox1.SaveFile("C:\data\tempadd.tmp", RichTextBoxStreamType.PlainText)
        'get the position of the selected list into the treeview
        Dim SelectedIndex As Integer
        Try
            ' Reading Index throws when no node is selected, and that exception serves as the "no
            ' list" check. Index is then used as a root node position, so a selected word counts as
            ' no list too.
            SelectedIndex = TreeView1.SelectedNode.Index
            If TreeView1.SelectedNode.Parent IsNot Nothing Then Throw New NullReferenceException

        Catch objNre As NullReferenceException
            MessageBox.Show("Please select a list by click on list name.", "No List", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TreeView1.Focus()
            Cursor.Current = Cursors.Default
            Exit Sub

        End Try
        Dim strFirst As String
        ' VB file numbers are shared by the whole program, so 2 and 4 must be closed before other
        ' routines open them again.
        FileOpen(2, "C:\data\tempadd.tmp", OpenMode.Input)
        FileOpen(4, "C:\data\" & TreeView1.SelectedNode.Text & ".bee", OpenMode.Append)
        ' Each line goes both to the tree and to the end of the list file. Words already in the
        ' list are not checked and are added again.
        Do Until EOF(2)
            'get the word by word from temp file
            strFirst = LineInput(2)
            'add the word to treeview
            TreeView1.Nodes.Item(SelectedIndex).Nodes.Add(strFirst)
            'and add it to the list
            PrintLine(4, strFirst)
        Loop
        FileClose(2)
        FileClose(4)
        'erase buffer
        RichTextBox1.ResetText()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub SpellOrGrammarCheck(ByVal blnSpellOnly As Boolean, ByVal txt As RichTextBox)
        'this procedure check spell or grammar of the specified text and update it in the textbox
        Try
            'check if the textbox contains some data
            If txt.Text = "" Then Exit Sub
            'there is data in the textbox
            ' Instantiate Word and add a document.
            Dim oWord As Object = New Word.Application
            Dim oDoc As Object = oWord.Documents.Add

            ' Keep Word hidden.
            oWord.Visible = False

            ' Move the Word window out of sight.
            oWord.WindowState = 0
            oWord.Top = -3000
            ' Add and paste the text.
            Clipboard.SetDataObject(txt.Text)
            ' The text passes through the clipboard in both directions, so whatever the user had
            ' copied is replaced.
            oDoc.Content.Paste()
            ' Re-activate the document so word does not close prematurely
            ' in some environments.
            oDoc.Activate()

            ' Run a spell check or a grammar check on the document in word.
            If blnSpellOnly = True Then
                oDoc.CheckSpelling()
            Else
                oDoc.CheckGrammar()
            End If

            ' Copy the possibly corrected document back into the output textbox.
            oDoc.Content.Copy()


            Dim objData As IDataObject
            objData = Clipboard.GetDataObject()

            ' If the clipboard holds no text, the box keeps its original text.
            If (objData.GetDataPresent(DataFormats.Text)) Then
                txt.Text = CStr(objData.GetData(DataFormats.Text))
            End If

            ' Make sure Word does not try to save the changes to the document.
            oDoc.Saved = True

            ' Close the document and Word.
            oDoc.Close()
            oDoc = Nothing
            oWord.Quit()

            MessageBox.Show("The spelling check is complete.", "Spell Checker", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Runtime.InteropServices.COMException
            MessageBox.Show("Microsoft Word must be installed for Spell/Grammar Check to run.", "Spell Checker")
        Catch ex As Exception
            MessageBox.Show("An error has occured.", "Spell Checker")
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        OpenFile()
    End Sub

    Private Sub OpenFile()
        'shows the Open dialog box and loads the chosen file
        OpenFileDialog1.InitialDirectory = "C:\"
        OpenFileDialog1.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True
        Dim ChType, path As String
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            path = OpenFileDialog1.FileName
            'check the file extension
            ChType = UCase(Mid(path, path.Length - 2, 3))
            If ChType = "XLS" Or _
               ChType = "DOC" Or _
               ChType = "MDB" Or _
               ChType = "EXE" Or _
               ChType = "BMP" Or _
               ChType = "GIF" Or _
               ChType = "JPG" Then
                MsgBox("This file " & OpenFileDialog1.FileName _
                     & " Cannot be opened. Please use associated program!", MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                Me.Text = "Hosanna Editor - " & path
            End If
        End If
        ' path stays Nothing when the dialog was cancelled.
        If path Is Nothing Then
            OpenFileDialog1.Dispose()
        Else
            RichTextBox1.LoadFile(path, RichTextBoxStreamType.PlainText)
        End If
    End Sub

    ''' <summary>
    ''' This is the only place where tree changes reach disk. lists.bee is rewritten from the root
    ''' nodes, and each list file is reopened for Output, so it ends up holding exactly that node's
    ''' current children. Files of lists removed from the tree stay on disk but drop out of the
    ''' index.
    ''' </summary>
    Private Sub Tools_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'this procedure write the treeview to the data file
        'show user a message to update the lists on disk
        Dim i As New update
        ' The update form is shown without waiting while the files are written, and it is closed
        ' at the end.
        i.Show()
        'parse through the lists array

        Dim Node As TreeNode
        Dim SubNode As TreeNode
        Dim filename As String
        ' Each "name,path," line written below is the format readtree parses back.
        FileOpen(1, "C:\DATA\lists.bee", OpenMode.Output)
        ' save every child node to the respective file
        For Each Node In Me.TreeView1.Nodes
            'create name of the file
            filename = "c:\data\" & Node.Text & ".bee"
            'write name of the file to file later open them by this sequence
            PrintLine(1, Node.Text & "," & filename & ",")
            'path of the file on FileOpen
            FileOpen(2, filename, OpenMode.Output)

            'traverse all possible child nodes
            For Each SubNode In Node.Nodes
                'write the name of the child to the file
                PrintLine(2, SubNode.Text)
            Next
            'close the respective file (1 file for each array parent node)
            FileClose(2)
        Next
        FileClose(1)
        i.Close()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Whether register.bee exists decides both the unregistered notice and the download line
        ' below. The path has forward slashes, which Mono's existence check needs too.
        Dim file1 As New System.IO.FileInfo("C:/DATA/register.bee")
        RichTextBox2.ResetText()

        If file1.Exists = False Then
            RichTextBox2.AppendText("You are using an unregistered version. Please register your software!" & vbCr & vbCr)
        End If
        RichTextBox2.AppendText("Contoso Learning" & vbCr & vbCr)

        RichTextBox2.AppendText("Customer Care" & vbCr)
        RichTextBox2.AppendText("Monday - Friday 9:30 to 5:00 pm (MST)" & vbCr)
        RichTextBox2.AppendText("Phone : 1-800-555-0142" & vbCr & vbCr)

        RichTextBox2.AppendText("For School Fund Raising efforts please contact us at: fundforschool@contosolearning.example" & vbCr & vbCr)

        RichTextBox2.AppendText("email: info@contosolearning.example" & vbCr)
        If file1.Exists = True Then
            RichTextBox2.AppendText("Need more words? Download here: http://www.contosolearning.example/munchaword/maw.htm" & vbCr)
        End If

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        RichTextBox2.ResetText()
        Dim file1 As New System.IO.FileInfo("C:/DATA/register.bee")
        If file1.Exists = False Then
            RichTextBox2.AppendText("You are using an unregistered version. Please register your software!" & vbCr & vbCr)
        End If
        RichTextBox2.AppendText("Munch A Word - version 2.0.0" & vbCr & vbCr)
        RichTextBox2.AppendText("Improves your children spelling skills." & vbCr & vbCr)

        RichTextBox2.AppendText("For School Fund Raising efforts please contact us at: fundforschool@contosolearning.example" & vbCr & vbCr)

        RichTextBox2.AppendText("WARNING: This computer program is protected by copyright law and international treaties. " & vbCr)
        RichTextBox2.AppendText("Unauthorized duplication or distribution of this program, or any portion of it," & vbCr)
        RichTextBox2.AppendText("may result in severe civil or criminal penalties," & vbCr)
        RichTextBox2.AppendText("and will be prosecuted to the maximum extent possible under the law." & vbCr & vbCr)
        RichTextBox2.AppendText("email: info@contosolearning.example" & vbCr)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ShowRes()
    End Sub

    Private Sub ShowRes()
        Cursor.Current = Cursors.WaitCursor 'set busy cursor
        ' A range is rejected only when the start, moved back one day, is still after the end.
        If DateTimePicker1.Value.AddDays(-1) > DateTimePicker2.Value Then
            MessageBox.Show("This is wrong date range. Please set the date range.", "Bad Date Range", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DateTimePicker1.Focus()
            Exit Sub
        End If
        Dim Table As DataTable = New DataTable("RecentActivities")
        Dim column As DataColumn
        ' Create first column and add to the DataTable.

        column = New DataColumn()
        column.DataType = System.Type.GetType("System.String")
        column.ColumnName = "Date"
        column.AutoIncrement = False
        column.Caption = "ParentItem"
        column.ReadOnly = True
        column.Unique = False
        Table.Columns.Add(column)

        ' Create second column.

        column = New DataColumn()
        column.DataType = System.Type.GetType("System.String")
        column.ColumnName = "Activity"
        column.AutoIncrement = False
        column.Caption = "ParentItem"
        column.ReadOnly = True
        column.Unique = False
        Table.Columns.Add(column)

        column = New DataColumn()
        column.DataType = System.Type.GetType("System.String")
        column.ColumnName = "Level"
        column.AutoIncrement = False
        column.Caption = "ParentItem"
        column.ReadOnly = True
        column.Unique = False
        Table.Columns.Add(column)

        column = New DataColumn()
        column.DataType = System.Type.GetType("System.Int32")
        column.ColumnName = "Total words"
        column.AutoIncrement = False
        column.Caption = "ParentItem"
        column.ReadOnly = True
        column.Unique = False
        Table.Columns.Add(column)

        column = New DataColumn()
        column.DataType = System.Type.GetType("System.Int32")
        column.ColumnName = "Correct answers"
        column.AutoIncrement = False
        column.Caption = "ParentItem"
        column.ReadOnly = True
        column.Unique = False
        Table.Columns.Add(column)

        column = New DataColumn()
        column.DataType = System.Type.GetType("System.Int32")
        column.ColumnName = "Wrong answers"
        column.AutoIncrement = False
        column.Caption = "ParentItem"
        column.ReadOnly = True
        column.Unique = False
        Table.Columns.Add(column)

        column = New DataColumn()
        column.DataType = System.Type.GetType("System.Double")
        column.ColumnName = "Percentage"
        column.AutoIncrement = False
        column.Caption = "ParentItem"
        column.ReadOnly = True
        column.Unique = False
        Table.Columns.Add(column)

        ' Create a new DataSet to hold the table
        Dim dsActivities As New DataSet
        dsActivities.Tables.Add(Table)

        Dim points As Integer 'total number of grammar words in a list
        Dim answ As Integer 'number of correct answers
        Dim answ_wr As Integer 'number of wrong answers
        ' This local shadows the listWorked field, and the field is not touched here.
        Dim listWorked As String
        Dim listCat As String
        Dim dateA As String
        Dim parcount As Integer 'the number of words read from the program
        Dim perc As Double 'the percentage for the current list
        Dim row As DataRow
        Dim datestore As String 'date of the first record

        Dim word1 As String 'current word from the file
        Dim word2 As String 'line of data from the file
        Dim word3 As String
        Dim word4 As String

        Dim mysum As Double 'the sum of all percentages later divided to get the average

        Try
            FileOpen(1, "C:\data\scores.bee", OpenMode.Input)
        Catch objIOe As FileNotFoundException

            MessageBox.Show("Score file missing!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        'initialaize the counter
        parcount = 0
        answ_wr = 0
        answ = 0
        mysum = 0
        Do Until EOF(1)  ' Check for end of file.
70:
            ' This check is needed because GoTo 70 jumps back here without passing the Do Until
            ' test, so the end of file must be checked again before reading.
            If Not EOF(1) Then
                word2 = LineInput(1)
            Else
                Exit Do
            End If
            'read the date only 
            word1 = Mid(word2, 1, word2.IndexOfAny(","))
            ' Mid is 1-based and IndexOfAny is 0-based, so a comma at index i means the field is
            ' Mid(s, 1, i) and the rest starts at i + 2. For "ab,cd," the comma is at 2, the field
            ' is "ab" and the rest is "cd,". The length argument only has to reach the end. Every
            ' field, the last included, must be followed by a comma. With none, IndexOfAny gives
            ' -1 and Mid throws.
            word2 = Mid(word2, word2.IndexOfAny(",") + 2, word2.LastIndexOf(","))
            'read the activity only 
            listWorked = Mid(word2, 1, word2.IndexOfAny(","))
            word2 = Mid(word2, word2.IndexOfAny(",") + 2, word2.LastIndexOf(","))
            'read the level only
            listCat = Mid(word2, 1, word2.IndexOfAny(","))
            ' The next three fields are read with Val, so a non-numeric value becomes 0.
            word2 = Mid(word2, word2.IndexOfAny(",") + 2, word2.LastIndexOf(","))
            'read the total words only 
            parcount = Val(Mid(word2, 1, word2.IndexOfAny(",")))
            word2 = Mid(word2, word2.IndexOfAny(",") + 2, word2.LastIndexOf(","))
            'read the correct answers only 
            answ = Val(Mid(word2, 1, word2.IndexOfAny(",")))
            word2 = Mid(word2, word2.IndexOfAny(",") + 2, word2.LastIndexOf(","))
            'read the wrong answers only 
            answ_wr = Val(Mid(word2, 1, word2.IndexOfAny(",")))
            word2 = Mid(word2, word2.IndexOfAny(",") + 2, word2.LastIndexOf(","))
            row = Table.NewRow()
            'compute the percentage for the current list
            If parcount > 0 Then
                ' This is the share of correct answers, rounded to two places: 7 right out of 9
                ' words gives 77.78. A zero word count gives 0 instead of a division.
                perc = Math.Round((answ / parcount) * 100, 2)
            Else
                perc = 0
            End If
            'add the row to the table 
            'if the dates are between the specified period only
            If (word1.TrimEnd >= DateTimePicker1.Value.AddDays(-1)) And (word1.TrimEnd <= DateTimePicker2.Value) Then
                ' The range test above starts one day before the start picker's value. This is the
                ' same shift used by the date check at the top.
                row("Date") = word1
            Else
                ' A record outside the range skips to the next read. The row made by NewRow is
                ' never added and is dropped.
                GoTo 70
            End If
            row("Activity") = listWorked
            row("Level") = listCat
            row("Total words") = parcount
            row("Correct answers") = answ
            row("Wrong answers") = answ_wr
            row("Percentage") = perc
            Table.Rows.Add(row)
        Loop

        FileClose(1)
        DataGrid1.SetDataBinding(dsActivities, "RecentActivities")

        DataGrid1.CaptionText = "Your child's activities"
        Cursor.Current = Cursors.Default 'set to defaut
    End Sub


    Private Sub RichTextBox2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox2.LinkClicked
        ' The clicked link is opened with the program the system has registered for it.
        System.Diagnostics.Process.Start(e.LinkText)
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click

        ' Only the tree is cleared. lists.bee is rewritten empty when the form closes, and the
        ' list files stay on disk.
        If MessageBox.Show("Are you sure you want to delete all the lists from the Word Bank?", "Delete All", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            'deleting try to abbord
            TreeView1.Nodes.Clear()
            MessageBox.Show("All the lists were deleted from the Word Bank successfully.", "Deleted", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub Tools_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'read the treeview
        set_date(DateTimePicker1)
        set_date(DateTimePicker2)
        readtree()
    End Sub

    Private Sub set_date(ByVal dt As DateTimePicker)
        dt.Format = Windows.Forms.DateTimePickerFormat.Short
    End Sub

    Private Sub readtree()
        Dim first_level As String   'the text from file list.bee
        Dim listname As String  'the name of the list, shown as a root node
        Dim listfile As String
        TreeView1.Nodes.Clear()
        Try
            FileOpen(7, "C:\DATA\lists.bee", OpenMode.Input)
        Catch objFileNotFound As FileNotFoundException
            'there is no original file (maybe someone erase ! create a new one!
            FileClose(7)
            ' The new index names Main, and an empty Main.bee is made with it.
            FileOpen(7, "C:\DATA\lists.bee", OpenMode.Output)
            PrintLine(7, "Main" & "," & "C:\data\Main.bee" & ",")
            FileClose(7)
            FileOpen(8, "C:\data\Main.bee", OpenMode.Output)
            FileClose(8)
        End Try

        'set the counter
        Dim C As Integer
        C = 0
        'read each line in the lists.bee file
        Try
            FileOpen(7, "C:\DATA\lists.bee", OpenMode.Input)
        Catch objIOe As IOException
            ' This retries once after closing file number 7, in case it was still open.
            FileClose(7)
            FileOpen(7, "C:\DATA\lists.bee", OpenMode.Input)
        End Try
        Do Until EOF(7) ' Read data from file
            first_level = LineInput(7)
            ' Blank lines are skipped. Entries appended by Addalist start with vbCr, so empty
            ' lines are expected.
            If first_level.Length > 0 Then
                'the array structure is text1,text2,text3
                'read only text1 and assign in a variable
                listname = Mid(first_level, 1, first_level.IndexOf(","))
                'now move the array to the left
                first_level = first_level.Substring(first_level.IndexOf(",") + 1)
                'parse again the array to get the child first level
                listfile = first_level.Remove(first_level.LastIndexOf(","), 1)
                ' For "Main,C:\data\Main.bee," the steps above give "Main", then
                ' "C:\data\Main.bee,", then the path with its final comma removed.
                TreeView1.Nodes.Add(listname)
                'get the last file
                'listfile is the text file that holds the words of the list (to expend the list)
                Try
                    FileOpen(8, listfile, OpenMode.Input)
                Catch objFilenotFoun As FileNotFoundException
                    ' A missing list file is shown as an empty list, and the lists after it in the
                    ' index still load.
                    FileClose(8)
                    C = C + 1
                    Continue Do
                End Try
                Do Until EOF(8)
                    TreeView1.Nodes(C).Nodes.Add(LineInput(8))
                Loop
                FileClose(8)
                ' C counts only the lists actually added, so it stays equal to the index of the
                ' root node added above.
                C = C + 1
            End If
        Loop
        FileClose(7)
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If TreeView1.SelectedNode Is Nothing Then Exit Sub
        Cursor.Current = Cursors.WaitCursor 'set busy cursor
        ' A node must be selected. Nodes with a parent are words and root nodes are lists.
        ' Removals here only change the tree until the form closes.
        If TreeView1.SelectedNode.Parent Is Nothing = False And TreeView1.SelectedNode.IsSelected = True Then
            If MessageBox.Show("Are you sure you want to delete " & TreeView1.SelectedNode.Text & " from " & TreeView1.SelectedNode.Parent.Text & "?", "Delete a word", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                'deleting try to abbord
                TreeView1.SelectedNode.Remove()
            End If
            Cursor.Current = Cursors.Default 'set to defaut
        Else
            ' The Main list cannot be removed this way, although the delete-all menu does remove
            ' it.
            If TreeView1.SelectedNode.Text = "Main" = False And TreeView1.SelectedNode.Parent Is Nothing = True Then
                If MessageBox.Show("Are you sure you want to delete " & TreeView1.SelectedNode.Text & " list from the Word Bank?", "Delete a list", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    'deleting try to abbord
                    TreeView1.Nodes.Remove(TreeView1.SelectedNode)
                    MessageBox.Show("List was deleted from the Word Bank successfully.", "Deleted", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
            Cursor.Current = Cursors.Default 'set to defaut
        End If


    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        'add a list
        Cursor.Current = Cursors.WaitCursor 'set busy cursor
        Dim iname As String
        iname = InputBox("Please enter a name for your new list:", "Add a new list", "")

        If iname <> "" Then
            addlist(iname)
        End If
        Cursor.Current = Cursors.Default 'set to defaut

    End Sub

    Private Sub addlist(ByVal l As String)
        'procedure that add a list to a treeview
        Cursor.Current = Cursors.WaitCursor 'set busy cursor
        'build the file path
        Dim path As String
        ' A name already in the Word Bank is refused, since the Output open below would empty its
        ' file.
        For Each Node As TreeNode In TreeView1.Nodes
            If String.Compare(Node.Text, l, True) = 0 Then
                MessageBox.Show("There is already a list named " & l & ".", "Add a new list", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Next
        path = "C:\DATA\" & l & ".bee"
        'make the file
        FileOpen(8, path, OpenMode.Output)
        FileClose(8)
        Cursor.Current = Cursors.Default 'set to defaut
        ' The leading vbCr starts the entry on its own line. The "name,path," form is the one
        ' readtree parses.
        Addalist("" & vbCr & l & "," & path & ",")
        ' The tree is rebuilt from disk, so removals made in the tree since the form opened come
        ' back.
        readtree()
    End Sub


    Private Sub Addalist(ByVal f As String)
        Cursor.Current = Cursors.WaitCursor 'set busy cursor
        FileOpen(7, "C:\DATA\lists.bee", OpenMode.Append)
        PrintLine(7, f)
        FileClose(7)
        Cursor.Current = Cursors.Default 'set to defaut
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        addtolist1()

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        'set a new active  list-copy the active list to the active file
        Cursor.Current = Cursors.WaitCursor 'set busy cursor
        If TreeView1.SelectedNode IsNot Nothing AndAlso TreeView1.SelectedNode.Parent Is Nothing = True Then
            'is parent so make it active
            Dim listWorked As String = TreeView1.SelectedNode.Text
            ' words.bee is the active list, and any previous copy is overwritten.
            File.Copy("C:\data\" & listWorked & ".bee", "C:\data\words.bee", True)
            MessageBox.Show(listWorked & " is your active list now.", "Active list", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Please select a list, by click on list's name.", "No List Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Cursor.Current = Cursors.Default 'set to defaut
            Exit Sub
        End If
        Cursor.Current = Cursors.Default 'set to defaut
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        locate_a_word(TextBox2.Text)
    End Sub

    Private Sub locate_a_word(ByVal w As String)
        Dim bfind As Boolean
        bfind = False
        Cursor.Current = Cursors.WaitCursor 'set busy cursor
        Dim line1 As String
        Dim line2 As String
        Dim listN As TreeNode
        Dim binls As TreeNode

        For Each listN In TreeView1.Nodes
            ' Each list is selected and expanded as it is searched, so lists scanned before the
            ' match stay expanded.
            TreeView1.SelectedNode = listN
            listN.Expand()

            For Each binls In listN.Nodes
                line1 = binls.Text
                If InStr(line1, ",", CompareMethod.Binary) > 0 Then
                    line2 = Mid(line1, 1, line1.IndexOf(","))
                Else
                    line2 = line1
                End If
                ' The match ignores case and leading or trailing spaces, and compares against the
                ' word part only.
                If String.Compare(LCase(LTrim(w.TrimEnd)), LCase(LTrim(line2.TrimEnd))) = 0 Then
                    'set the scroll to the item
                    TreeView1.SelectedNode = binls
                    binls.EnsureVisible()
                    'show the found item to the user
                    binls.BackColor = Color.Red
                    ' The highlight is never reset, so words found earlier stay coloured.
                    binls.ForeColor = Color.Yellow
                    bfind = True
                    Exit For
                End If
            Next
            ' The search stops at the first match, and later lists are not searched.
            If bfind = True Then
                Exit For
            End If
        Next
        If bfind = False Then
            'this word is not in the list
            MessageBox.Show("Sorry, I could not find your word!", "Not found", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Cursor.Current = Cursors.Default 'set to defaut
            Exit Sub
        End If
        Cursor.Current = Cursors.Default 'set to defaut

    End Sub


End Class
