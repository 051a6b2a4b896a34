''' <summary>
''' A browser on the site that the test command started (SITE_URL): it keeps the session cookie and
''' posts the page's form as a browser does. Controls are named by their id under the content.
''' </summary>
Public Class Browser
    Private Const Content As String = "ctl00$CPH_HelpDesk$"
    Private ReadOnly Client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer(), .AllowAutoRedirect = False})
    Private Address As New Uri(If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8091"))

    Public Property Html As String

    ''' <summary>Where the last post redirected to, or Nothing.</summary>
    Public Property Redirect As String

    ''' <summary>Signs in through the sign-in stand-in, which opens the page.</summary>
    Public Sub New(Optional ByVal accountId As Integer = 100)
        Open("/SignIn.axd?userid=7&accountid=" & accountId & "&orgelementid=1")
    End Sub

    ''' <summary>Opens an address relative to the current page, following a redirect.</summary>
    Public Sub Open(ByVal path As String)
        Address = New Uri(Address, path)
        Dim response As HttpResponseMessage = Client.GetAsync(Address).Result
        If response.Headers.Location IsNot Nothing Then
            Address = New Uri(Address, response.Headers.Location)
            response = Client.GetAsync(Address).Result
        End If
        Html = response.Content.ReadAsStringAsync().Result
    End Sub

    ''' <summary>
    ''' Posts the form to its action: the hidden fields, the enabled text fields, the checked product
    ''' radio when enabled, then the given pairs of control id (or __ field) and value.
    ''' </summary>
    Public Sub Post(ByVal ParamArray fields() As String)
        Dim form As New Dictionary(Of String, String)
        For Each m As Match In Regex.Matches(Html, "<input type=""hidden"" name=""([^""]*)"" id=""[^""]*"" value=""([^""]*)""")
            form(m.Groups(1).Value) = WebUtility.HtmlDecode(m.Groups(2).Value)
        Next
        For Each m As Match In Regex.Matches(Html, "<(?:input type=""text""|textarea)[^>]* name=""ctl00\$CPH_HelpDesk\$([^""]*)""[^>]*>")
            If Not m.Value.Contains("disabled=") Then form(Content & m.Groups(1).Value) = Value(m.Groups(1).Value)
        Next
        Dim radio As Match = Regex.Match(Html, "<input [^>]*value=""(\w+)"" checked=""checked""[^>]*>")
        If radio.Success AndAlso Not radio.Value.Contains("disabled=") Then form(Content & "Product") = radio.Groups(1).Value
        For i As Integer = 0 To fields.Length - 1 Step 2
            form(If(fields(i).StartsWith("__"), "", Content) & fields(i)) = fields(i + 1)
        Next
        Address = New Uri(Address, WebUtility.HtmlDecode(Regex.Match(Html, "<form [^>]*action=""([^""]*)""").Groups(1).Value))
        Dim response As HttpResponseMessage = Client.PostAsync(Address, New FormUrlEncodedContent(form)).Result
        Redirect = response.Headers.Location?.ToString()
        Html = response.Content.ReadAsStringAsync().Result
    End Sub

    ''' <summary>The value of a text box or text area.</summary>
    Public Function Value(ByVal id As String) As String
        Dim name As String = Regex.Escape(Content & id)
        Dim m As Match = Regex.Match(Html, "<input type=""text""(?: value=""([^""]*)"")?[^>]* name=""" & name & """|<textarea[^>]* name=""" & name & """[^>]*>(?:\r?\n)?([^<]*)<")
        Return WebUtility.HtmlDecode(m.Groups(1).Value & m.Groups(2).Value)
    End Function

    ''' <summary>The start tag of an input, by its id; empty when the page does not show it.</summary>
    Public Function Tag(ByVal id As String) As String
        Return Regex.Match(Html, "<input [^>]*id=""ctl00_CPH_HelpDesk_" & id & """[^>]*>").Value
    End Function

    Public Function IsDisabled(ByVal id As String) As Boolean
        Return Tag(id).Contains("disabled=""disabled""")
    End Function

    ''' <summary>The messages that the page shows in message boxes.</summary>
    Public Function Alerts() As String()
        Return Regex.Matches(Html, "alert\((""(?:[^""\\]|\\.)*"")\);").Select(Function(m) System.Text.Json.JsonSerializer.Deserialize(Of String)(m.Groups(1).Value)).ToArray()
    End Function
End Class
