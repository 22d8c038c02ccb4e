' Drives the login page as 002_UpgradeDemo/start serves it, the way a browser posts its form.
Public Class LoginTests

    Private ReadOnly Client As New HttpClient With {.BaseAddress = New Uri("http://localhost:8080/")}

    ' Posts the form back with the hidden fields that the page sent.
    Private Function PostBack(html As String, fields As Dictionary(Of String, String)) As String
        ' Matches only hidden inputs whose type comes before name and whose value comes after
        ' name; these values overwrite any same-named keys the caller supplied.
        For Each hidden As Match In Regex.Matches(html, "<input type=""hidden"" name=""([^""]*)""[^>]*value=""([^""]*)""")
            fields(hidden.Groups(1).Value) = WebUtility.HtmlDecode(hidden.Groups(2).Value)
        Next
        ' Blocks on the asynchronous post, and a non-success status throws instead of returning a
        ' page.
        Dim response = Client.PostAsync("WebForm1.aspx", New FormUrlEncodedContent(fields)).Result
        Return response.EnsureSuccessStatusCode().Content.ReadAsStringAsync().Result
    End Function

    ''' <summary>
    ''' The first four captions are checked as span text and the last two as input value attributes,
    ''' so at least six captions must be passed.
    ''' </summary>
    Private Shared Sub AssertCaptions(html As String, ParamArray captions As String())
        For i = 0 To 5
            Assert.Contains(If(i < 4, ">" & captions(i) & "</span>", "value=""" & captions(i) & """"), html)
        Next
    End Sub

    <Fact>
    Public Sub CaptionsFollowTheLanguagePicked()
        Dim html = Client.GetStringAsync("WebForm1.aspx").Result
        AssertCaptions(html, "Please log in.", "User name:", "Password:", "Language:", "OK", "Cancel")

        ' Setting __EVENTTARGET to LanguageID makes this post look like a change of the language
        ' list rather than a button press.
        html = PostBack(html, New Dictionary(Of String, String) From {
            {"__EVENTTARGET", "LanguageID"}, {"LanguageID", "de-DE"}, {"Username", ""}, {"Password", ""}})
        Dim german = {"Bitte melden Sie sich an.", "Benutzername:", "Kennwort:", "Sprache:", "OK", "Abbrechen"}
        AssertCaptions(html, german)

        ' With no __EVENTTARGET and OKButton present, this post is an OK click, and the captions
        ' must stay German.
        html = PostBack(html, New Dictionary(Of String, String) From {
            {"LanguageID", "de-DE"}, {"Username", ""}, {"Password", ""}, {"OKButton", "OK"}})
        AssertCaptions(html, german)
    End Sub

End Class
