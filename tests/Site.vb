Imports System.Data.SqlClient
Imports System.Net
Imports System.Text.RegularExpressions

' A browser for the started site (keeps cookies, follows no redirect) and SQL on the database stand-in.
Public Class Site
    Public Const Root = "http://127.0.0.1:8088", Page = "/passwords/shared/viewpasswords.aspx"
    Public Const ConnectionString = "Data Source=127.0.0.1,14333;Initial Catalog=Passwords;User ID=app;Password=app"
    Public Cookies As New CookieContainer, Status As Integer, Location As String, Body As String = "", Url As String = Page
    Public Bytes As Byte() ' the last response's body as sent (a download)

    ' Signs in through the sign-in stand-in when a user is given.
    Public Sub New(Optional userID As String = Nothing, Optional passwordListID As String = "1")
        If userID IsNot Nothing Then Open("/signin.aspx?UserID=" & Uri.EscapeDataString(userID) & "&PasswordListID=" & passwordListID)
    End Sub

    ' GETs the path, or POSTs the fields (name, value, name, value, ...) when any are given. Returns the body.
    Public Function Open(path As String, ParamArray fields() As String) As String
        Dim req = CType(WebRequest.Create(Root & path), HttpWebRequest)
        req.CookieContainer = Cookies : req.AllowAutoRedirect = False : Url = path
        If fields.Length > 0 Then
            Dim pairs = Enumerable.Range(0, fields.Length \ 2).Select(Function(i) WebUtility.UrlEncode(fields(2 * i)) & "=" & WebUtility.UrlEncode(fields(2 * i + 1)))
            Dim data = Text.Encoding.UTF8.GetBytes(String.Join("&", pairs))
            req.Method = "POST" : req.ContentType = "application/x-www-form-urlencoded"
            Using s = req.GetRequestStream() : s.Write(data, 0, data.Length) : End Using
        End If
        Dim resp As HttpWebResponse
        Try
            resp = CType(req.GetResponse(), HttpWebResponse)
        Catch e As WebException When e.Response IsNot Nothing
            resp = CType(e.Response, HttpWebResponse)
        End Try
        Using stream = resp.GetResponseStream(), raw As New IO.MemoryStream()
            stream.CopyTo(raw) : Bytes = raw.ToArray()
        End Using
        Status = resp.StatusCode : Location = resp.Headers("Location") : Body = New IO.StreamReader(New IO.MemoryStream(Bytes)).ReadToEnd()
        Return Body
    End Function

    ' Posts the last page back as __doPostBack does: its inputs (hidden, text, checked boxes), the event target
    ' and argument, then the given fields (name, value, ...), to the form's action.
    Public Function PostBack(target As String, argument As String, ParamArray fields() As String) As String
        Dim values As New Dictionary(Of String, String)
        For Each tag As Match In Regex.Matches(Body, "<input\b[^>]*>", RegexOptions.IgnoreCase)
            Dim type = Attr(tag.Value, "type").ToLower(), name = Attr(tag.Value, "name")
            Dim box = type = "checkbox" OrElse type = "radio"
            If name = "" OrElse {"submit", "button", "image"}.Contains(type) OrElse (box AndAlso Not tag.Value.Contains("checked")) Then Continue For
            values(name) = Attr(tag.Value, "value")
            If box AndAlso values(name) = "" Then values(name) = "on"
        Next
        values("__EVENTTARGET") = target : values("__EVENTARGUMENT") = argument
        For i = 0 To fields.Length - 2 Step 2 : values(fields(i)) = fields(i + 1) : Next
        Dim action = Attr(Regex.Match(Body, "<form\b[^>]*>", RegexOptions.IgnoreCase).Value, "action")
        Return Open(New Uri(New Uri(Root & Url), action).PathAndQuery, values.SelectMany(Function(p) {p.Key, p.Value}).ToArray())
    End Function

    Private Shared Function Attr(tag As String, name As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(tag, "\b" & name & "=""([^""]*)""", RegexOptions.IgnoreCase).Groups(1).Value)
    End Function

    ' Runs SQL on the database stand-in with values as @p0, @p1, ...; returns the first column of the first row.
    Public Shared Function Sql(text As String, ParamArray values() As Object) As Object
        Using con As New SqlConnection(ConnectionString), cmd As New SqlCommand(text, con)
            For i = 0 To values.Length - 1 : cmd.Parameters.AddWithValue("@p" & i, values(i)) : Next
            con.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Class
