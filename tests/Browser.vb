Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>
''' Drives the running site over HTTP as a browser does: signed in through the web server, with its
''' cookies, and posting a page's form back with the fields that the browser would send.
''' </summary>
Public Class Browser
    Private ReadOnly _client As HttpClient
    Public Property Url As Uri
    Public Property Html As String

    Public Sub New(userName As String, password As String, Optional port As Integer = 8080)
        _client = New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False}) With {.BaseAddress = New Uri("http://127.0.0.1:" & port)}
        _client.DefaultRequestHeaders.Authorization = New Headers.AuthenticationHeaderValue("Basic", Convert.ToBase64String(Text.Encoding.ASCII.GetBytes(userName & ":" & password)))
        _client.DefaultRequestHeaders.UserAgent.ParseAdd("Mozilla/5.0 (X11; Linux x86_64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/120.0 Safari/537.36")
    End Sub

    Public Shared Function Administrator(Optional port As Integer = 8080) As Browser
        Return New Browser("secadmin", "Admin-Pass1", port)
    End Function

    Public Sub Open(path As String)
        Take(_client.GetAsync(path).Result)
    End Sub

    ''' <summary>Follows redirects, which HttpClient would follow without the sign-in, and keeps the page it ends on.</summary>
    Private Sub Take(response As HttpResponseMessage)
        While response.Headers.Location IsNot Nothing
            response = _client.GetAsync(New Uri(response.RequestMessage.RequestUri, response.Headers.Location)).Result
        End While
        Html = response.Content.ReadAsStringAsync().Result
        Url = response.RequestMessage.RequestUri
        Assert.True(response.IsSuccessStatusCode, $"{Url}: {CInt(response.StatusCode)} {Html}")
    End Sub

    ''' <summary>The form's fields as the browser would post them: inputs, checked radios, selected options.</summary>
    Public Function Fields() As Dictionary(Of String, String)
        Dim _fields As New Dictionary(Of String, String)
        For Each _input As Match In Regex.Matches(Html, "<input [^>]*>")
            Dim _name = Attribute(_input.Value, "name"), _type = Attribute(_input.Value, "type")
            If _name IsNot Nothing AndAlso (_type <> "radio" OrElse _input.Value.Contains("checked=")) Then _fields(_name) = If(Attribute(_input.Value, "value"), "")
        Next
        For Each _select As Match In Regex.Matches(Html, "<select name=""([^""]+)""[\s\S]*?</select>")
            _fields(_select.Groups(1).Value) = Regex.Match(_select.Value, "<option value=""([^""]*)"" selected").Groups(1).Value
        Next
        Return _fields
    End Function

    ''' <summary>Posts the form back as the named control does (AutoPostBack or a link button), with some fields changed.</summary>
    Public Sub PostBack(eventTarget As String, Optional changes As Dictionary(Of String, String) = Nothing)
        Dim _fields = Fields()
        If changes IsNot Nothing Then
            For Each _change In changes
                _fields(_change.Key) = _change.Value
            Next
        End If
        _fields("__EVENTTARGET") = eventTarget
        Take(_client.PostAsync(Url, New FormUrlEncodedContent(_fields)).Result)
    End Sub

    ''' <summary>The rules that the page hands the strength checker in the browser.</summary>
    Public Function CheckerSetting(name As String) As String
        Return Regex.Match(Html, "PasswordStrength_init\(.*""" & name & """:""?([^"",}]*)").Groups(1).Value
    End Function

    Private Shared Function Attribute(tag As String, name As String) As String
        Dim _match = Regex.Match(tag, "\s" & name & "=""([^""]*)""")
        Return If(_match.Success, WebUtility.HtmlDecode(_match.Groups(1).Value), Nothing)
    End Function
End Class
