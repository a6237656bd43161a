Imports System.IO

Public Class RegisterTests
    ''' <summary>
    ''' Returns a Register form with every field valid, so each test can change just one field.
    ''' Gender index 1 is sent as "F".
    ''' </summary>
    Private Function Filled() As bees.Register
        Dim r As New bees.Register
        r.Show()
        r.TextBox1.Text = "Ann Lee" : r.DateTimePicker1.Value = New Date(1980, 3, 7) : r.ListBox1.SelectedIndex = 1
        r.TextBox2.Text = "1 Oak St" : r.TextBox3.Text = "Springfield" : r.TextBox4.Text = "IL" : r.TextBox5.Text = "USA"
        r.TextBox6.Text = "ann@example.org" : r.TextBox7.Text = "62701"
        Return r
    End Function

    <Fact>
    Public Sub ACompleteFormRegistersTheProgram()
        Fresh()
        Dim page As String = Nothing
        Dim r = Filled()
        AddHandler r.AxWebBrowser1.DocumentComplete, Sub() page = r.AxWebBrowser1.Text
        r.Button1.PerformClick()
        ' The birth date goes into a hidden field as year-month-day.
        Assert.Contains("<input type=""hidden"" name=""dob"" value=""1980-03-07"">", page)
        Assert.Contains("<input type=""hidden"" name=""gender"" value=""F"">", page)
        Assert.Equal("Registered" & vbCrLf, Data("register.bee"))
        ' Success leaves register.bee containing "Registered", and the generated page file is
        ' gone.
        Assert.False(File.Exists("C:/DATA/register1.html"))
        Assert.Equal("Registeration|Thank you for registering your software.", Last())
        ' Success hides the form rather than closing it, so the same instance can be shown again.
        Assert.False(r.Visible)
        r.Show()
        Assert.True(r.Visible)
    End Sub

    <Fact>
    Public Sub EachMissingOrWrongFieldIsRefused()
        Fresh()
        Dim r = Filled()
        ' For each case, sets one field to a bad value, submits, checks the message, then puts the
        ' good value back so the next case sees a complete form.
        Dim refuse = Sub(c As Control, wrong As String, message As String)
                         Dim right = c.Text
                         c.Text = wrong
                         r.Button1.PerformClick()
                         Assert.EndsWith("|" & message, Last())
                         c.Text = right
                     End Sub
        refuse(r.TextBox1, "", "Please enter your name.")
        refuse(r.TextBox2, "", "Please enter your address.")
        refuse(r.TextBox3, "", "Please enter a city.")
        refuse(r.TextBox4, "", "Please enter a state.")
        refuse(r.TextBox5, "", "Please enter a country name.")
        refuse(r.TextBox6, "", "Please enter your contact e-mail address.")
        ' An e-mail address is refused when it has no "@", contains a space, or starts with "!".
        refuse(r.TextBox6, "ann.example.org", "Please enter a valid e-mail address.")
        refuse(r.TextBox6, "ann lee@example.org", "Please enter a valid e-mail address.")
        refuse(r.TextBox6, "!ann@example.org", "Please enter a valid e-mail address.")
        refuse(r.TextBox7, "", "Please enter a zip/postal code.")
        ' Seventeen years old is refused; registering needs an age of at least 18.
        r.DateTimePicker1.Value = Today.AddYears(-17)
        r.Button1.PerformClick()
        Assert.Equal("Sorry!|You must be at least 18 year old to register this program!", Last())
        r.DateTimePicker1.Value = New Date(1980, 3, 7)
        r.ListBox1.SelectedIndex = -1
        r.Button1.PerformClick()
        Assert.Equal("Gender|Please set gender field!", Last())
        ' No refused attempt writes register.bee.
        Assert.False(File.Exists("C:/DATA/register.bee"))
    End Sub
End Class
