Imports System.io.stringwriter
Partial Public Class Profile
    ''' <summary>
    ''' Only the DateTimePicker1 Leave handler sets this, and it starts False, so if the picker is
    ''' never left the birthdate is written as empty.
    ''' </summary>
    Dim ageok As Boolean = False
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        createpro()
    End Sub

    ''' <summary>
    ''' Name, user name and password are required and are checked in that order; the first empty one
    ''' shows a warning, takes focus and stops before anything is written. School and email are
    ''' optional and are written as empty fields.
    ''' </summary>
    Private Sub createpro()
        Dim tname As String
        Dim tbirthdate As String
        Dim tschool As String
        Dim temail As String
        Dim tusername As String
        Dim tpassword As String
        If TextBox1.Text <> "" Then
            tname = TextBox1.Text
        Else
            MessageBox.Show("Please enter your first, middle and last name.", "No name", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TextBox1.Focus()
            TextBox1.Select()
            Exit Sub
        End If
        ' When the age check has not passed, tbirthdate stays unset and concatenates as empty, so
        ' each line still has the same number of fields.
        If ageok = True Then tbirthdate = DateTimePicker1.Text
        If TextBox2.Text <> "" Then
            tschool = TextBox2.Text
        End If
        If TextBox3.Text <> "" Then
            temail = TextBox3.Text
        End If
        If TextBox4.Text <> "" Then
            tusername = TextBox4.Text
        Else
            MessageBox.Show("Please enter your user name.", "No email", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TextBox4.Focus()
            TextBox4.Select()
            Exit Sub
        End If
        If TextBox5.Text <> "" Then
            tpassword = TextBox5.Text
        Else
            MessageBox.Show("Please enter a password.", "No Password", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TextBox5.Focus()
            TextBox5.Select()
            Exit Sub
        End If
        ' Output mode replaces any existing file, so the file only ever holds the latest profile.
        FileOpen(1, "C:\DATA\pprofile.bee", OpenMode.Output)
        ' Fields are joined with commas and end with a trailing comma.
        PrintLine(1, tname & "," & tbirthdate & "," & tschool & "," & temail & "," & tusername & "," & tpassword & ",")
        FileClose(1)
        MessageBox.Show("Done! Your profile has been created!", "Profile ready", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub DateTimePicker1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.Leave
        Dim nowdate As Date
        Dim newage As Integer
        nowdate = Now.Date
        newage = CInt(DateDiff(DateInterval.Year, DateTimePicker1.Value, nowdate))
        ' DateDiff counts calendar years, so a birthday still to come this year takes one off.
        If DateTimePicker1.Value.Date.AddYears(newage) > nowdate Then newage = newage - 1
        ' Birthday in December, checked in June sixteen years on: DateDiff gives 16, the
        ' correction makes it 15, and ageok is reset even if an earlier date had passed.
        If newage < 16 Then
            ageok = False
            MessageBox.Show("According to what you have set, you are under 16! Please check the date again.", "Under age!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DateTimePicker1.Focus()
            DateTimePicker1.Select()
        Else
            ageok = True
        End If
    End Sub
End Class
