Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the running site (SITE_URL) as a browser does: keeps the session cookie, and posts a
''' page back with every field its form holds, as they were rendered unless changed.
''' </summary>
Public Class Browser
    Private ReadOnly client As New HttpClient(New HttpClientHandler() With {.CookieContainer = New CookieContainer()}) With {.Timeout = TimeSpan.FromMinutes(3)}
    Private url As String
    Public Html As String

    Public Sub New(ByVal path As String)
        url = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080") & path
        client.DefaultRequestHeaders.UserAgent.ParseAdd("Mozilla/5.0 (X11; Linux x86_64; rv:120.0) Gecko/20100101 Firefox/120.0")
        Html = Read(client.GetAsync(url).Result)
    End Sub

    ''' <summary>Posts the page back for target (a changed control, or "" for a plain submit) with the fields given as name, value pairs; Nothing clears a checkbox.</summary>
    Public Sub Post(ByVal target As String, ByVal ParamArray pairs() As String)
        Dim form As Dictionary(Of String, String) = Fields()
        form("__EVENTTARGET") = target
        For i As Integer = 0 To pairs.Length - 1 Step 2
            If pairs(i + 1) Is Nothing Then form.Remove(pairs(i)) Else form(pairs(i)) = pairs(i + 1)
        Next
        Html = Read(client.PostAsync(url, New FormUrlEncodedContent(form)).Result)
    End Sub

    ''' <summary>The value a field posts: an input's value, a list's selected option, a text area's text.</summary>
    Public Function Fields() As Dictionary(Of String, String)
        Dim form As New Dictionary(Of String, String)
        For Each tag As Match In Regex.Matches(Html, "<input\b[^>]*>")
            Dim a As Dictionary(Of String, String) = Attributes(tag.Value)
            Dim type As String = If(a.ContainsKey("type"), a("type"), "text")
            If a.ContainsKey("name") AndAlso Not {"submit", "button", "image"}.Contains(type) AndAlso (a.ContainsKey("checked") OrElse Not {"checkbox", "radio"}.Contains(type)) Then
                form(a("name")) = If(a.ContainsKey("value"), a("value"), "on")
            End If
        Next
        For Each list As Match In Regex.Matches(Html, "<select\b([^>]*)>(.*?)</select>", RegexOptions.Singleline)
            Dim options As MatchCollection = Regex.Matches(list.Groups(2).Value, "<option\b[^>]*>")
            Dim chosen As Match = options.Cast(Of Match).FirstOrDefault(Function(o) o.Value.Contains("selected="))
            If chosen Is Nothing AndAlso options.Count > 0 Then chosen = options(0)
            If chosen IsNot Nothing Then form(Attributes(list.Groups(1).Value)("name")) = Attributes(chosen.Value)("value")
        Next
        For Each area As Match In Regex.Matches(Html, "<textarea\b([^>]*)>(.*?)</textarea>", RegexOptions.Singleline)
            form(Attributes(area.Groups(1).Value)("name")) = WebUtility.HtmlDecode(area.Groups(2).Value).TrimStart(ControlChars.Cr, ControlChars.Lf)
        Next
        Return form
    End Function

    Private Shared Function Attributes(ByVal tag As String) As Dictionary(Of String, String)
        Return Regex.Matches(tag, "([\w:-]+)=""([^""]*)""").Cast(Of Match).ToDictionary(Function(m) m.Groups(1).Value.ToLowerInvariant(), Function(m) WebUtility.HtmlDecode(m.Groups(2).Value))
    End Function

    Private Shared Function Read(ByVal response As HttpResponseMessage) As String
        Dim body As String = response.Content.ReadAsStringAsync().Result
        If Not response.IsSuccessStatusCode Then Throw New Exception(CInt(response.StatusCode) & ": " & body)
        Return body
    End Function
End Class
