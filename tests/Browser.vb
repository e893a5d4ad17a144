Imports System.Configuration
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>A user's browser against the started site (setting SiteUrl): keeps the session cookie, and posts a page's
''' form back as the browser would, with the fields a test changes.</summary>
Public Class Browser
    Public Shared ReadOnly Site As New Uri(ConfigurationManager.AppSettings("SiteUrl"))
    Public Shared ReadOnly PageUrl As New Uri(Site, "PharmacyStore/PORequest.aspx")
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})
    Public Property Html As String
    Public Property Address As Uri

    Private Function Load(ByVal response As HttpResponseMessage) As String
        Address = response.RequestMessage.RequestUri
        Html = response.Content.ReadAsStringAsync().Result
        Return Html
    End Function

    Public Function [Get](ByVal url As Uri) As String
        Return Load(client.GetAsync(url).Result)
    End Function

    Public Function Post(ByVal url As Uri, ByVal fields As IEnumerable(Of KeyValuePair(Of String, String))) As String
        Return Load(client.PostAsync(url, New FormUrlEncodedContent(fields)).Result)
    End Function

    Public Function PostJson(ByVal url As Uri, ByVal json As String) As String
        Return client.PostAsync(url, New StringContent(json, Text.Encoding.UTF8, "application/json")).Result.Content.ReadAsStringAsync().Result
    End Function

    Public Function SignIn(ByVal user As String, ByVal hospital As String, ByVal store As String) As String
        [Get](PageUrl)
        Return Post(New Uri(Site, "SignIn.aspx"), New Dictionary(Of String, String) From {{"UserCode", user}, {"HoCode", hospital}, {"StoreCounter", store}})
    End Function

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Dim found = Regex.Match(tag, "\s" & name & "=""([^""]*)""")
        Return If(found.Success, WebUtility.HtmlDecode(found.Groups(1).Value), Nothing)
    End Function

    ''' <summary>The form's fields as the page holds them: inputs, checked boxes only, and each select's chosen option.</summary>
    Public Function Fields() As Dictionary(Of String, String)
        Dim form As New Dictionary(Of String, String)
        For Each tag As Match In Regex.Matches(Html, "<input\s[^>]*>")
            Dim name = Attribute(tag.Value, "name")
            If name Is Nothing OrElse (Attribute(tag.Value, "type") = "checkbox" AndAlso Attribute(tag.Value, "checked") Is Nothing) Then Continue For
            If Attribute(tag.Value, "type") <> "button" AndAlso Attribute(tag.Value, "type") <> "submit" Then form(name) = If(Attribute(tag.Value, "value"), "on")
        Next
        For Each selectTag As Match In Regex.Matches(Html, "<select\s[^>]*name=""([^""]*)""[^>]*>(.*?)</select>", RegexOptions.Singleline)
            Dim chosen = Regex.Match(selectTag.Groups(2).Value, "<option selected=""selected"" value=""([^""]*)""")
            If chosen.Success Then form(selectTag.Groups(1).Value) = chosen.Groups(1).Value
        Next
        Return form
    End Function

    ''' <summary>Posts the page back with the given fields changed (Nothing leaves a field out).</summary>
    Public Function PostBack(ByVal changes As Dictionary(Of String, String)) As String
        Dim form = Fields()
        For Each change In changes
            If change.Value Is Nothing Then form.Remove(change.Key) Else form(change.Key) = change.Value
        Next
        Return Post(PageUrl, form)
    End Function

    ''' <summary>The names of the form's fields whose name ends with the control's id, in page order.</summary>
    Public Function Names(ByVal id As String) As List(Of String)
        Return Regex.Matches(Html, "name=""([^""]*\$" & id & ")""").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToList()
    End Function
End Class
