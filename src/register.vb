' Collects registration details on a Windows form, checks them, and sends them to a web
' registration page through an embedded browser control. Clicking Button1 runs checkdata, which
' stops at the first missing or rejected field with a warning and focuses that control. When every
' field passes, it calls generate_form, which writes a local HTML page holding the values as
' hidden fields plus a script that submits the form on load, then points the browser at that page.
' The browser's DocumentComplete handler writes a marker file and deletes the page, while
' NavigateError reports failure and deletes the page. Closing the form only hides it.
Option Strict Off
Option Explicit On 
Imports System.Data.OleDb
Partial Public Class Register
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only builds the designer-created controls; no field or file state is set here.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim enough As Boolean = False
    Public RegDoit As Boolean = False
    ''' <summary>
    ''' Validation and submission both start here; nothing is written or sent unless checkdata gets
    ''' through every check.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Button1.Click
        checkdata()


    End Sub

    ''' <summary>
    ''' Checks fields in screen order and returns on the first failure, so later fields are not
    ''' looked at until earlier ones pass. Each value is copied into a local once its check
    ''' succeeds, and the locals are only used together in the final generate_form call.
    ''' </summary>
    Private Sub checkdata()

        Dim i As Integer
        Dim [date] As String
        Dim name As String
        Dim gender As String
        Dim address As String
        Dim city As String
        Dim state As String
        Dim country As String
        Dim email As String
        Dim zip As String
        Dim mm, dd As String
        If TextBox1.Text = "" Then
            MessageBox.Show("Please enter your name.", _
                            "Missing data", MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            TextBox1.Focus()
            TextBox1.SelectAll()
            Exit Sub
        End If

        name = TextBox1.Text

        ' DateDiff by DateInterval.Year gives the year difference between the picked date and
        ' today; a result below 18 stops registration before the gender, address or e-mail fields
        ' are read.
        If DateDiff(DateInterval.Year, DateTimePicker1.Value, Date.Today) < 18 Then
            MessageBox.Show("You must be at least 18 year old to register this program!", _
                            "Sorry!", MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            DateTimePicker1.Focus()
            Exit Sub
        End If

        ' Str puts a leading space before positive numbers, so each part is trimmed before its
        ' length is tested. Example: month 3 gives " 3", trimmed "3", length 1, so mm becomes
        ' "03"; month 11 keeps " 11" and that space is dropped by the Trim when the date is
        ' joined.
        If Str(DateTimePicker1.Value.Month).Trim.Length < 2 Then
            mm = "0" & Str(DateTimePicker1.Value.Month).Trim
        Else
            mm = Str(DateTimePicker1.Value.Month)
        End If
        If Str(DateTimePicker1.Value.Day).Trim.Length < 2 Then
            dd = "0" & Str(DateTimePicker1.Value.Day).Trim
        Else
            dd = Str(DateTimePicker1.Value.Day)
        End If
        ' Builds a year-month-day string; for example, 7 March 1990 becomes "1990-03-07".
        [date] = Str(DateTimePicker1.Value.Year).Trim & "-" & mm.Trim & "-" & dd.Trim


        ' SelectedIndex is -1 when no gender entry is chosen.
        If ListBox1.SelectedIndex < 0 Then
            MessageBox.Show("Please set gender field!", _
                            "Gender", MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            ListBox1.Focus()
            Exit Sub
        End If


        ' Keeps only the first character of the selected item's text; Option Strict Off lets the
        ' Object item be converted to a string for Mid.
        gender = Mid(ListBox1.SelectedItem(), 1, 1)


        If TextBox2.Text = "" Then
            MessageBox.Show("Please enter your address.", _
                            "Missing data", MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            TextBox2.Focus()
            TextBox2.SelectAll()
            Exit Sub
                End If
        address = TextBox2.Text

        If TextBox3.Text = "" Then
            MessageBox.Show("Please enter a city.", _
                            "Missing data", MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            TextBox3.Focus()
            TextBox3.SelectAll()
            Exit Sub

        End If
        city = TextBox3.Text

        If TextBox4.Text = "" Then
            MessageBox.Show("Please enter a state.", _
                            "Missing data", MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            TextBox4.Focus()
            TextBox4.SelectAll()
            Exit Sub

        End If
        state = TextBox4.Text

        If TextBox5.Text = "" Then
            MessageBox.Show("Please enter a country name.", _
                            "Missing data", MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            TextBox5.Focus()
            TextBox5.SelectAll()
            Exit Sub

        End If
        country = TextBox5.Text

        If TextBox6.Text = "" Then
            MessageBox.Show("Please enter your contact e-mail address.", _
                            "Missing data", MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            TextBox6.Focus()
            TextBox6.SelectAll()
            Exit Sub
        End If

        email = TextBox6.Text

        ' The address must contain an "@" and a "." in any position before the character scan
        ' below runs.
        If email.IndexOf("@") < 0 Then
            MessageBox.Show("Please enter a valid e-mail address.", _
                            "Missing data", MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            TextBox6.Focus()
            TextBox6.SelectAll()
            Exit Sub
        End If

        If email.IndexOf(".") < 0 Then
            MessageBox.Show("Please enter a valid e-mail address.", _
                            "Missing data", MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            TextBox6.Focus()
            TextBox6.SelectAll()
            Exit Sub
        End If

        ' Scans zero-based positions 0 to Length - 1. Select(i, 1) highlights the same
        ' character that was found.
        For i = 0 To email.Length - 1
            ' Any one of these characters rejects the address, and the offending character is left
            ' highlighted in TextBox6 so the user can see it.
            If email(i) = " " Or _
                email(i) = "!" Or _
                email(i) = "#" Or _
                email(i) = "$" Or _
                email(i) = "%" Or _
                email(i) = "^" Or _
                email(i) = "&" Or _
                email(i) = "*" Or _
                email(i) = "(" Or _
                email(i) = ")" Or _
                email(i) = "+" Or _
                email(i) = "=" Or _
                email(i) = ";" Or _
                email(i) = "'" Or _
                email(i) = "?" Or _
                email(i) = ">" Or _
                email(i) = "<" Then
                MessageBox.Show("Please enter a valid e-mail address.", _
                                "Missing data", MessageBoxButtons.OK, _
                                MessageBoxIcon.Warning)
                TextBox6.Focus()
                TextBox6.Select(i, 1)
                Exit Sub
            End If
        Next

        If TextBox7.Text = "" Then
            MessageBox.Show("Please enter a zip/postal code.", "Missing data", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TextBox7.Focus()
            TextBox7.SelectAll()
            Exit Sub
        End If
        zip = TextBox7.Text


        ' status is always sent as "MC" and does not come from any control.
        Dim status As String
        status = "MC"

        ' Arguments follow generate_form's parameter order, with the built date string passed as
        ' dob.
        generate_form(name, [date], gender, address, city, state, zip, country, email, status)


    End Sub

    ''' <summary>
    ''' Each parameter is written as the hidden form field of the same name. Callers must pass zip
    ''' before country, as the parameters are ordered.
    ''' </summary>
    Private Sub generate_form(ByVal name As String, ByVal dob As String, ByVal gender As String, ByVal address As String, ByVal city As String, ByVal state As String, ByVal zip As String, ByVal country As String, ByVal email As String, ByVal status As String)
        ' OpenMode.Output creates the file or overwrites an earlier copy, so each attempt starts
        ' from a fresh page. File number 1 must not already be open when this runs.
        FileOpen(1, "C:\DATA\register1.html", OpenMode.Output)
        PrintLine(1, "<html>")
        PrintLine(1, "<body>")
        ' The form is named regform because the script written below refers to it by that name, so
        ' the two must match.
        PrintLine(1, "<form method=""POST"" name=""regform""  action=""http://www.registration-site.example/product/register.php"">")
        PrintLine(1, "<input type=""hidden"" name=""name"" value=""" & name & """>")
        PrintLine(1, "<input type=""hidden"" name=""dob"" value=""" & dob & """>")
        PrintLine(1, "<input type=""hidden"" name=""gender"" value=""" & gender & """>")
        PrintLine(1, "<input type=""hidden"" name=""address"" value=""" & address & """>")
        PrintLine(1, "<input type=""hidden"" name=""city"" value=""" & city & """>")
        PrintLine(1, "<input type=""hidden"" name=""state"" value=""" & state & """>")
        PrintLine(1, "<input type=""hidden"" name=""zip"" value=""" & zip & """>")
        PrintLine(1, "<input type=""hidden"" name=""country"" value=""" & country & """>")
        PrintLine(1, "<input type=""hidden"" name=""email"" value=""" & email & """>")
        PrintLine(1, "<input type=""hidden"" name=""status"" value=""" & status & """>")
        PrintLine(1, "</form>")
        ' The script submits the form as soon as the browser parses the page, so loading the file
        ' is enough to post the data.
        PrintLine(1, "<script type=""text/javascript"" language=""JavaScript"">")
        PrintLine(1, "document.regform.submit();")
        PrintLine(1, "</script>")
        PrintLine(1, "</body>")
        PrintLine(1, "</html>")

        ' Closing the file before Navigate makes sure the whole page is on disk before the browser
        ' reads it.
        FileClose(1)
        AxWebBrowser1.Navigate("C:\DATA\register1.html")
    End Sub

    ''' <summary>
    ''' Runs when the browser raises DocumentComplete. It writes "Registered" to register.bee,
    ''' replacing any earlier content, then removes the temporary page before thanking the user.
    ''' </summary>
    Private Sub AxWebBrowser1_DocumentComplete(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_DocumentCompleteEvent) Handles AxWebBrowser1.DocumentComplete
        FileOpen(7, "c:\data\register.bee", OpenMode.Output)
        PrintLine(7, "Registered")

        FileClose(7)
        Kill("c:\data\register1.html")
        MessageBox.Show("Thank you for registering your software.", "Registeration", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Because Register_Closing cancels every close, this only hides the form and the instance
        ' stays usable.
        Me.Close()
    End Sub


    ''' <summary>
    ''' Deletes the page but leaves the form visible, so clicking Button1 again rebuilds the page
    ''' and retries.
    ''' </summary>
    Private Sub AxWebBrowser1_NavigateError(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_NavigateErrorEvent) Handles AxWebBrowser1.NavigateError
        MessageBox.Show("Registration failed. Please try again later.", "Fail", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Kill("C:\DATA\register1.html")


    End Sub

    ''' <summary>
    ''' Every close request, whether from the user or from Me.Close, is cancelled and turned into
    ''' Hide, so the form keeps the values that were entered.
    ''' </summary>
    Private Sub Register_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True
        Me.Hide()
    End Sub
End Class
