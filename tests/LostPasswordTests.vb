Imports System.Text.RegularExpressions

' Runs lostpassword.aspx on the site that .ci/run starts.
Module LostPasswordTests
    Const Url = "http://localhost:8091/lostpassword.aspx"

    Function Submit(ByVal page As String, ByVal box As String, ByVal value As String) As String
        ' Posts the box value with its sibling button, named by swapping the box name's last word,
        ' e.g. PasswordRecovery1$ctl00$UserName gives PasswordRecovery1$ctl00$SubmitButton.
        Dim form As New Specialized.NameValueCollection From {{box, value}, {Regex.Replace(box, "\w+$", "SubmitButton"), ""}}
        ' Echoes each hidden field such as __VIEWSTATE from the prior response, so the postback is
        ' accepted.
        For Each hidden As Match In Regex.Matches(page, "(__\w+)"" value=""([^""]*)")
            form(hidden.Groups(1).Value) = hidden.Groups(2).Value
        Next
        Return Text.Encoding.UTF8.GetString(New Net.WebClient().UploadValues(Url, form))
    End Function

    Function Main() As Integer
        ' Points DataDirectory at the site's App_Data so the created user lands where the site
        ' looks.
        AppDomain.CurrentDomain.SetData("DataDirectory", "../src/App_Data")
        Web.Security.Membership.CreateUser("ann", "pass#word1", "ann@localhost", "Pet?", "cat", True, Nothing)
        Dim page = New Net.WebClient().DownloadString(Url)
        ' The inner submit answers the user-name step; the outer posts the security answer on the
        ' page it returned.
        Dim sent = Submit(Submit(page, "PasswordRecovery1$ctl00$UserName", "ann"), "PasswordRecovery1$ctl01$Answer", "cat")
        ' Counts the false checks; that count is the exit code, zero meaning all three passed.
        Dim failed = {page.Contains("CydeTec - Lost Password"), sent.Contains("password has been sent"),
            IO.File.ReadAllText("../mail.log").Contains("User Name: ann")}.Count(Function(ok) Not ok)
        Console.WriteLine($"{3 - failed} passed, {failed} failed")
        Return failed
    End Function
End Module
