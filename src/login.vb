Option Strict Off
Option Explicit On
Partial Public Class login
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Set only by a successful match in logon. login_Closing reads it to decide whether the form
    ''' may close, so callers can check it once the form is gone.
    ''' </summary>
    Public loggedin As Boolean = False
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        logon()
    End Sub
    ''' <summary>
    ''' Checks that both boxes are filled, then scans the profile file line by line for a record
    ''' whose user and pass fields equal the typed values. The first match ends the scan.
    ''' </summary>
    Private Sub logon()
        ' An empty user name stops here before any file access, and focus returns to the box for
        ' retyping.
        If TextBox1.Text = "" Then
            MessageBox.Show("Please enter your user name.", "No user", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBox1.Focus()
            TextBox1.Select()
            Exit Sub
        End If
        Dim username As String = TextBox1.Text
        If TextBox2.Text = "" Then
            MessageBox.Show("Please enter your password.", "No password", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBox2.Focus()
            TextBox2.Select()
            Exit Sub
        End If
        Dim password As String = TextBox2.Text
        Dim data, name, birthdate, school, email, user, pass As String
        ' Uses file number 1. Both exit paths below close it, so a later call can open number 1
        ' again.
        FileOpen(1, "C:\DATA\pprofile.bee", OpenMode.Input)
        Do Until EOF(1)
            data = LineInput(1)
            ' Each line holds comma-terminated fields in the order name, birthdate, school, email,
            ' user, pass. IndexOfAny gives the 0-based comma position, which as a Mid length keeps
            ' the text before it: for "Ann,7/1/1990,..." it is 3, giving "Ann".
            name = Mid(data, 1, data.IndexOfAny(",".ToCharArray))
            ' Starting at 1-based position comma+2 drops the field and its comma, so the next Mid
            ' reads from the front again. A line with too few commas yields -1, and Mid throws on
            ' that negative length.
            data = Mid(data, data.IndexOfAny(",".ToCharArray) + 2, data.LastIndexOf(","))
            birthdate = Mid(data, 1, data.IndexOfAny(",".ToCharArray))
            data = Mid(data, data.IndexOfAny(",".ToCharArray) + 2, data.LastIndexOf(","))
            school = Mid(data, 1, data.IndexOfAny(",".ToCharArray))
            data = Mid(data, data.IndexOfAny(",".ToCharArray) + 2, data.LastIndexOf(","))
            email = Mid(data, 1, data.IndexOfAny(",".ToCharArray))
            data = Mid(data, data.IndexOfAny(",".ToCharArray) + 2, data.LastIndexOf(","))
            user = Mid(data, 1, data.IndexOfAny(",".ToCharArray))
            data = Mid(data, data.IndexOfAny(",".ToCharArray) + 2, data.LastIndexOf(","))
            pass = Mid(data, 1, data.IndexOfAny(",".ToCharArray))
            data = Mid(data, data.IndexOfAny(",".ToCharArray) + 2, data.LastIndexOf(","))

            If user = username And pass = password Then
                MessageBox.Show("Welcome back " & name & ".", "Welcome", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The file must be closed and loggedin set before Me.Close, because while loggedin
                ' is still False, login_Closing cancels the close.
                FileClose(1)
                loggedin = True
                Me.Close()
                Exit Sub
            End If
        Loop
        ' Reached only when no line matched. Both boxes are cleared so the user starts again from
        ' the name.
        MessageBox.Show("Log on error! Please try again!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        FileClose(1)
        TextBox1.ResetText()
        TextBox2.ResetText()
        TextBox1.Select()
    End Sub

    Private Sub login_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Any close attempt, including the window's close button, is cancelled until logon has
        ' succeeded.
        If loggedin = False Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        give_login()
    End Sub
    ''' <summary>
    ''' Asks for a birthdate and shows the user name and password from the first line whose
    ''' birthdate field equals the typed text exactly, so the date must be written as it is stored.
    ''' </summary>
    Private Sub give_login()
        Dim bdate As String = InputBox("Please enter your date of birth (month/day/year e.g: 7/23/1968):", "Lost Password", , , )
        ' Cancelling the box or leaving it empty gives "", which returns before the file is
        ' opened.
        If bdate = "" Then Exit Sub
        Dim data, name, birthdate, school, email, pass, user As String
        FileOpen(1, "C:\DATA\pprofile.bee", OpenMode.Input)
        Do Until EOF(1)
            data = LineInput(1)
            name = Mid(data, 1, data.IndexOfAny(",".ToCharArray))
            data = Mid(data, data.IndexOfAny(",".ToCharArray) + 2, data.LastIndexOf(","))
            birthdate = Mid(data, 1, data.IndexOfAny(",".ToCharArray))
            ' Only a matching line is parsed past the birthdate. Other lines are skipped after
            ' their first two fields.
            If bdate = birthdate Then
                data = Mid(data, data.IndexOfAny(",".ToCharArray) + 2, data.LastIndexOf(","))
                school = Mid(data, 1, data.IndexOfAny(",".ToCharArray))
                data = Mid(data, data.IndexOfAny(",".ToCharArray) + 2, data.LastIndexOf(","))
                email = Mid(data, 1, data.IndexOfAny(",".ToCharArray))
                data = Mid(data, data.IndexOfAny(",".ToCharArray) + 2, data.LastIndexOf(","))
                user = Mid(data, 1, data.IndexOfAny(",".ToCharArray))
                data = Mid(data, data.IndexOfAny(",".ToCharArray) + 2, data.LastIndexOf(","))
                pass = Mid(data, 1, data.IndexOfAny(",".ToCharArray))
                data = Mid(data, data.IndexOfAny(",".ToCharArray) + 2, data.LastIndexOf(","))

                MessageBox.Show("Your username is : " & user & " and your password is: " & pass, "Your Login Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                FileClose(1)
                Exit Sub
            End If
        Loop
        MessageBox.Show("Sorry, you have entered a wrong date!", "Wrong date", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        FileClose(1)
    End Sub
End Class
