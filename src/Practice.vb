' A spelling practice form in which the user picks a level, and Start copies the words of the
' right length from words.bee into level.bee. An Agent character then speaks each word while the
' user types it. File number 1 stays open on level.bee across calls: loadlevel opens it and reads
' the first word, runpractice reads each next one, and the end of the file, Stop or closing the
' form closes it. Typing is checked once its length reaches the word's, results tallies it and
' runpractice moves on. Stop shows the counts and appends a line to scores.bee.
Option Strict Off
Option Explicit On

Public Class Practice
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
#End Region
	
	''' <summary>
	''' Loaded in startpractice before loadlevel; every Speak and Play call goes through it.
	''' </summary>
	Dim Character As AgentObjects.IAgentCtlCharacterEx
	''' <summary>
	''' RightAnswer, Wrong and Total are reset by loadlevel; Total counts words spoken, the first
	''' included.
	''' </summary>
	Dim RightAnswer As Integer
	Dim Wrong As Integer
	Dim Total As Integer
	''' <summary>
	''' Current word, the text before the first comma of a level line; Nothing after Stop.
	''' </summary>
	Dim DWord As String
	Dim DWord1 As String
	''' <summary>
	''' Text after the word's comma, or empty; cleared after one double-click speaks it.
	''' </summary>
	Dim DSentence As String
	''' <summary>
	''' When True, Timer1 advances to the next word on its own and PictureBox2 is shown.
	''' </summary>
	Public timely As Boolean = False
	
	Private Sub Practice_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
		PictureBox2.Visible = timely
	End Sub
	
	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		startpractice()
	End Sub
	
	Private Sub startpractice()
		
		' Header of the results list; results aligns each row under it with tabs.
		RichTextBox1.Text = "Word                                     Answer " & vbCr
		RichTextBox1.AppendText("-------------------------------------------------")
		
		
		If ListBox1.SelectedIndex < 0 Then
			MessageBox.Show("Please select a level first!", "No level", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			ListBox1.Select()
			Exit Sub
		End If
		
		Timer1.Enabled = timely
		
		PictureBox2.Visible = timely
		
		If Button1.Enabled = True Then
			Button1.Enabled = False
		End If
		
		If Label2.Visible = True Then
			Label2.Visible = False
		End If
		
		If RichTextBox1.Visible = True Then
			RichTextBox1.Visible = False
		End If
		
		If Button2.Enabled = False Then
			Button2.Enabled = True
		End If
		
		ListBox1.Enabled = False
		
		If TextBox1.Enabled = False Then
			TextBox1.Enabled = True
		End If
		
		TextBox1.Focus()
		TextBox1.SelectAll()
		
		' Merlin must be loaded before loadlevel, because loadlevel calls Character.Speak.
		AxAgent1.Characters.Load("merlin", "Merlin.acs")
		Character = AxAgent1.Characters("Merlin")
		Character.Show()
		
		' A negative index has already exited above, so this branch only takes index 0; each later
		' index maps to an inclusive length range, e.g. index 1 keeps words of 3 or 4 letters.
		If ListBox1.SelectedIndex <= 0 Then
			loadlevel(2, 3)
		End If
		
		If ListBox1.SelectedIndex = 1 Then
			loadlevel(3, 4)
		End If
		
		If ListBox1.SelectedIndex = 2 Then
			loadlevel(4, 5)
		End If
		
		If ListBox1.SelectedIndex = 3 Then
			loadlevel(6, 7)
		End If
		
		If ListBox1.SelectedIndex = 4 Then
			loadlevel(7, 9)
		End If
		
		If ListBox1.SelectedIndex = 5 Then
			loadlevel(8, 18)
		End If
		
		If ListBox1.SelectedIndex = 6 Then
			loadlevel(2, 18)
		End If
	End Sub
	
	
	''' <summary>
	''' A line is kept when the part before its first comma is between shortest and longest
	''' characters, inclusive; lines without a comma are judged by their whole length.
	''' </summary>
	Private Sub loadlevel(ByVal shortest As Integer, ByVal longest As Integer)
		Dim stre, Mstr As String
		
		Total = 0
		RightAnswer = 0
		Wrong = 0
		
		Try
			' Only a missing file is caught here; other I/O errors propagate to the caller.
			FileOpen(1, "C:\DATA\words.bee", OpenMode.Input)
		Catch err As System.IO.FileNotFoundException
			Timer1.Stop()
			MessageBox.Show("Word file missing!Check the FAQ or contact us!", "NO data file", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Exit Sub
		End Try
		
		
		' level.bee is rewritten from scratch on every Start.
		FileOpen(2, "C:\DATA\level.bee", OpenMode.Output)
		
		Do While EOF(1) = False
			
			stre = LineInput(1)
			
			If InStr(stre, ",") <= 0 Then
				
				Mstr = stre
				If Mstr.Length >= shortest And Mstr.Length <= longest Then
					PrintLine(2, Mstr)
				End If
				
			Else
				
				' Mid is 1-based and IndexOf 0-based, so for "cat,The cat sat." IndexOf gives 3
				' and Mid(s, 1, 3) is "cat".
				Mstr = Mid(stre, 1, stre.IndexOf(","))
				If Mstr.Length >= shortest And Mstr.Length <= longest Then
					PrintLine(2, stre)
				End If
			End If
			
		Loop 
		
		FileClose(1)
		FileClose(2)
		
		FileOpen(1, "C:\DATA\level.bee", OpenMode.Input)
		
		Try
			' An empty level file ends the session here, and Total stays 0.
			DWord1 = LineInput(1)
		Catch err As System.IO.EndOfStreamException
			FileClose(1)
			Timer1.Stop()
			MessageBox.Show("No more words, for this specific level was found.", "No Words", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Exit Sub
		End Try
		
		If InStr(DWord1, ",") <= 0 Then
			DWord = DWord1
			DSentence = ""
		Else
			DWord = Mid(DWord1, 1, DWord1.IndexOf(","))
			' The start position skips the comma and the one character after it; the length
			' argument is the position of the last comma.
			DWord1 = Mid(DWord1, DWord1.IndexOfAny(",") + 2, DWord1.LastIndexOf(","))
			DSentence = DWord1
		End If
		
		' Speaks DWord through the Agent \Map tag with an empty second text; runpractice and both
		' click handlers build the same string.
		Character.Speak("\Map=" & Chr(34) & Chr(34) & DWord & Chr(34) & Chr(34) & "=" & Chr(34) & Chr(34) & "\")
		Character.Play("Wave")
		
		' Counts the first word; runpractice adds one for each further word.
		Total = 1
	End Sub
	
	Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
		Dim Percent As Double
		
		Timer1.Stop()
		
		' Merlin is unloaded here and loaded again by the next Start.
		AxAgent1.Characters.Unload("Merlin")
		
		If TextBox1.Enabled = True Then
			TextBox1.Enabled = False
		End If
		
		If ListBox1.Enabled = False Then
			ListBox1.Enabled = True
		End If
		
		If Button1.Enabled = False Then
			Button1.Enabled = True
		End If
		
		If Button2.Enabled = True Then
			Button2.Enabled = False
		End If
		
		FileClose(1)
		' With no word left, answers typed before the next Start are not checked.
		DWord = Nothing
		
		TextBox1.ResetText()
		
		' startpractice hides Label2, so the summary is written once per session.
		If Label2.Visible = False Then
			Label2.Visible = True
			' E.g. 3 right of 4 gives Round(0.75, 2) * 100 = 75; with Total 0, Percent stays 0.
			If Total > 0 Then Percent = Math.Round(RightAnswer / Total, 2) * 100
			
			Label2.Text = "(Total number of words= " & Total & " ) ( Correct Answers= " & RightAnswer & " ) ( Wrong answers=" & Wrong & ") (" & Percent & "%)"
		End If
		
		If RichTextBox1.Visible = False Then
			RichTextBox1.Visible = True
		End If
		
		FileOpen(2, "C:\data\scores.bee", OpenMode.Append)
		' Fields: date, "Practice", the level item, Total, RightAnswer and Wrong, with a trailing
		' comma.
		PrintLine(2, Today.Date & ",Practice," & ListBox1.SelectedItem & "," & Total & "," & RightAnswer & "," & Wrong & ",")
		FileClose(2)
		
	End Sub
	
	
	''' <summary>
	''' Unlike loadlevel, each further line is lowercased and left-trimmed before splitting. The
	''' timer is stopped while the word loads and restarted after it, so the interval counts from
	''' the new word.
	''' </summary>
	Private Sub runpractice()
		
		If timely = True Then
			Timer1.Stop()
		End If
		
		If EOF(1) = False Then
			
			DWord1 = LTrim(LCase(LineInput(1)))
			
			If InStr(DWord1, ",") <= 0 Then
				DWord = DWord1
				DSentence = ""
			Else
				
				DWord = Mid(DWord1, 1, DWord1.IndexOf(","))
				DWord1 = Mid(DWord1, DWord1.IndexOfAny(",") + 2, DWord1.LastIndexOf(","))
				DSentence = DWord1
			End If
			
			Character.Speak("\Map=" & Chr(34) & Chr(34) & DWord & Chr(34) & Chr(34) & "=" & Chr(34) & Chr(34) & "\")
			Character.Play("Wave")
			
			TextBox1.Focus()
			TextBox1.SelectAll()
			
			Total = Total + 1
			
			If timely = True Then
				Timer1.Start()
			End If
			
		Else
			
			FileClose(1)
			
			' At the end of the file the Stop handler resets the controls and records the score.
			Button2.PerformClick()
			
			If RichTextBox1.Visible = False Then
				RichTextBox1.Visible = True
			End If
			
		End If
		
	End Sub
	
	Private Sub results()
		
		Dim result As Integer
		
		Dim RS As String = Nothing
		Dim column1 As String = Nothing
		Dim c As Char
		Dim I As Integer
		Dim spaces As Integer
		
		result = 0
		I = 0
		spaces = 0
		
		' do not accept empty anwser as right, insert N/A
		If TextBox1.Text.Length <= 0 Then
			TextBox1.Text = "N/A"
		End If
		
		Try
			' The comparison ignores case and surrounding spaces. If it throws, result keeps its 0
			' and the answer is counted as right.
			result = String.Compare(LCase(LTrim(TextBox1.Text.TrimEnd)), LCase(LTrim(DWord.TrimEnd)))
		Catch
		End Try
		
		spaces = 0
		
		For Each c In DWord
			If c = " " Then
				spaces = spaces + 1
			End If
		Next 
		
		' A word with no spaces gets 4 tabs and one with 2 spaces gets 2; with 4 or more spaces
		' the loop does not run.
		For I = 1 To (4 - spaces)
			column1 = column1 & vbTab
		Next 
		
		If result = 0 Then
			RightAnswer = RightAnswer + 1
			RS = vbCr & LCase(DWord) & column1 & TextBox1.Text & vbCr
			RichTextBox1.AppendText(RS)
		Else
			' "(X)" marks a wrong answer in the results list.
			RS = vbCr & LCase(DWord) & column1 & "(X)" & TextBox1.Text & vbCr
			RichTextBox1.AppendText(RS)
			Wrong = Wrong + 1
		End If
		
	End Sub
	
	Private Sub Button4_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs)
		' A running session (Start disabled, Stop enabled) is stopped first, so its score is saved
		' before closing.
		If Button1.Enabled = False And Button2.Enabled = True Then
			Button2.PerformClick()
		End If
		
		Close()
		
	End Sub
	
	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		' A tick moves on without checking the answer, so the skipped word adds to Total but to
		' neither tally.
		runpractice()
	End Sub
	
	Private Sub AxAgent1_ClickEvent(ByVal sender As Object, ByVal e As AxAgentObjects._AgentEvents_ClickEvent) Handles AxAgent1.ClickEvent
		
		Character.Play("Wave")
		Character.Speak("\Map=" & Chr(34) & Chr(34) & DWord & Chr(34) & Chr(34) & "=" & Chr(34) & Chr(34) & "\")
		TextBox1.Focus()
		TextBox1.SelectAll()
		
	End Sub
	
	Private Sub AxAgent1_DblClick(ByVal sender As Object, ByVal e As AxAgentObjects._AgentEvents_DblClickEvent) Handles AxAgent1.DblClick
		
		' The first double-click speaks the sentence and clears it, so the next one repeats the
		' word.
		If DSentence <> "" Then
			Character.Play("DoMagic1")
			Character.Speak("\Map=" & Chr(34) & Chr(34) & DSentence & Chr(34) & Chr(34) & "=" & Chr(34) & Chr(34) & "\")
			DSentence = ""
		Else
			Character.Speak("\Map=" & Chr(34) & Chr(34) & DWord & Chr(34) & Chr(34) & "=" & Chr(34) & Chr(34) & "\")
			TextBox1.SelectAll()
			TextBox1.Focus()
		End If
	End Sub
	
	Private Sub AxAgent1_DragStart(ByVal sender As Object, ByVal e As AxAgentObjects._AgentEvents_DragStartEvent) Handles AxAgent1.DragStart
		
		Character.Speak("Where are you taking me!")
		
	End Sub
	
	Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
		' The answer is checked as soon as its length reaches the word's, with no Enter needed, and
		' only while a word has been said.
		If DWord IsNot Nothing AndAlso TextBox1.Text.Length > 0 AndAlso TextBox1.Text.Length >= DWord.Length Then
			results()
			runpractice()
		End If
	End Sub
	
	Private Sub Practice_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
		' Releases level.bee if the form is closed mid-session.
		FileClose(1)
	End Sub
End Class
