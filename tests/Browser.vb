' A browser on the setup wizard, through the web host that test.sh starts: its own session cookie,
' the sign-in of corpdomain\jsmith, and the form of the last page it was given.
Public Class Browser

    Public Const PagePath As String = "/admin/passwordresetportal/setupwizard.aspx"

    Private ReadOnly _client As HttpClient
    Public Html As String = ""
    Public Status As HttpStatusCode
    Public Location As String = ""

    Public Sub New()
        Dim handler As New HttpClientHandler With {.CookieContainer = New CookieContainer(), .AllowAutoRedirect = False}
        _client = New HttpClient(handler) With {.BaseAddress = New Uri("http://127.0.0.1:8080")}
        _client.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue("Basic", Convert.ToBase64String(Encoding.UTF8.GetBytes("corpdomain\jsmith:Summer-2026!")))
        _client.DefaultRequestHeaders.UserAgent.ParseAdd("Mozilla/5.0 (X11; Linux x86_64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/120.0 Safari/537.36")
        Open(PagePath)
    End Sub

    Public Sub Open(ByVal path As String)
        Keep(_client.GetAsync(path).Result)
    End Sub

    ' Posts the form back with its fields as the page gave them, then the changes, given as
    ' name, value, name, value.
    Public Sub Post(ByVal ParamArray changes() As String)
        Dim fields As New Dictionary(Of String, String)
        For Each input As String In Inputs().Where(Function(tag) {"hidden", "text", "password"}.Contains(Attribute(tag, "type")))
            fields(Attribute(input, "name")) = Attribute(input, "value")
        Next
        ' A textarea posts the text between its tags, less the one line break that may open it.
        For Each area As Match In Regex.Matches(Html, "<textarea( [^>]*)>(?:\r?\n)?([^<]*)</textarea>")
            fields(Attribute(area.Groups(1).Value, "name")) = WebUtility.HtmlDecode(area.Groups(2).Value)
        Next
        For index As Integer = 0 To changes.Length - 1 Step 2
            fields(changes(index)) = changes(index + 1)
        Next
        Keep(_client.PostAsync(PagePath, New FormUrlEncodedContent(fields)).Result)
    End Sub

    ' Clicks an image button, as the browser posts it: the click's position under its name.
    Public Sub Click(ByVal button As String, ByVal ParamArray changes() As String)
        Post(changes.Concat({button & ".x", "5", button & ".y", "5"}).ToArray())
    End Sub

    Public Function FieldValue(ByVal id As String) As String
        Return Attribute(Inputs().First(Function(tag) Attribute(tag, "id") = id), "value")
    End Function

    Public Function ImageOf(ByVal id As String) As String
        Return Attribute(Inputs().First(Function(tag) Attribute(tag, "id") = id), "src")
    End Function

    ' The page's input tags. A quoted value may hold '>', as a password may.
    Private Function Inputs() As IEnumerable(Of String)
        Return Regex.Matches(Html, "<input (?:[^>""]|""[^""]*"")*>").Cast(Of Match)().Select(Function(tag) tag.Value)
    End Function

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(tag, " " & name & "=""([^""]*)""").Groups(1).Value)
    End Function

    Private Sub Keep(ByVal response As HttpResponseMessage)
        Status = response.StatusCode
        Location = If(response.Headers.Location Is Nothing, "", response.Headers.Location.ToString())
        Html = response.Content.ReadAsStringAsync().Result
    End Sub

End Class
