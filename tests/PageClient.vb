' Acts as a browser against the site at RD_URL for the page tests. A cookie container keeps the
' session cookie that SignIn sets. Open and Post keep the last HTML and the page URL. Each Post
' rebuilds the form from that HTML, applies the test's changes and posts it back to the same URL.
' The other helpers use regular expressions to pick bill serial numbers, row prefixes and counts
' out of the returned HTML.
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

' Drives the page as a browser does: its own session cookie, the form's fields posted back.
Public Class PageClient
    ''' <summary>
    ''' Every control name on the page starts with this naming-container prefix.
    ''' </summary>
    Public Const Prefix As String = "ctl00$DoctorContentPlaceHolder$"
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer}) With {
        .BaseAddress = New Uri(Environment.GetEnvironmentVariable("RD_URL"))}
    Private url As String
    Public Property Html As String

    Public Sub Open(ByVal path As String)
        Dim response As HttpResponseMessage = client.GetAsync(path).Result
        Html = response.EnsureSuccessStatusCode().Content.ReadAsStringAsync().Result
        ' Redirects are followed, so after SignIn the stored URL is the Result Delivery page,
        ' where later posts go.
        url = response.RequestMessage.RequestUri.PathAndQuery
    End Sub

    Public Sub SignIn(ByVal lab As Lab, Optional ByVal extra As String = "")
        Open($"/SignIn.axd?UserCode={lab.User}&UserName=Tester&HoCode={lab.Ho}&OutletCode={lab.Outlet}&Module=LAB{extra}")
    End Sub

    ' Name/value pairs over the form's own fields; a short name is one of the page's, a Nothing value leaves the field out.
    Public Sub Post(ByVal ParamArray changes() As String)
        Dim form As Dictionary(Of String, String) = Fields()
        For i As Integer = 0 To changes.Length - 1 Step 2
            Dim name As String = If(changes(i).StartsWith("__"), changes(i), Prefix & changes(i))
            ' Pairs are applied in order, so a later pair overrides an earlier one with the same
            ' name.
            If changes(i + 1) Is Nothing Then form.Remove(name) Else form(name) = changes(i + 1)
        Next
        Dim response As HttpResponseMessage = client.PostAsync(url, New FormUrlEncodedContent(form)).Result
        Html = response.EnsureSuccessStatusCode().Content.ReadAsStringAsync().Result
    End Sub

    Public Sub Click(ByVal button As String, ByVal ParamArray changes() As String)
        ' Submit buttons are never collected into the form, so posting only this one marks it as
        ' the button clicked.
        Post(changes.Concat({button, "x"}).ToArray())
    End Sub

    Public Sub Raise(ByVal button As String, ByVal ParamArray changes() As String)
        ' Setting __EVENTTARGET to the full control name raises that control's postback event.
        Post(changes.Concat({"__EVENTTARGET", Prefix & button}).ToArray())
    End Sub

    Private Function Fields() As Dictionary(Of String, String)
        Dim form As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input\b[^>]*>")
            Dim name As String = Attribute(input.Value, "name"), type As String = If(Attribute(input.Value, "type"), "text")
            ' Leaves out what a browser would not post: inputs with no name, disabled inputs,
            ' buttons, and unchecked checkboxes; a checked checkbox posts "on".
            If name Is Nothing OrElse input.Value.Contains("disabled=") OrElse type = "button" OrElse type = "submit" Then Continue For
            If type = "checkbox" Then
                If input.Value.Contains("checked=") Then form(name) = "on"
            Else
                form(name) = WebUtility.HtmlDecode(If(Attribute(input.Value, "value"), ""))
            End If
        Next
        For Each list As Match In Regex.Matches(Html, "<select name=""([^""]+)""[^>]*>(.*?)</select>", RegexOptions.Singleline)
            Dim chosen As Match = Regex.Match(list.Groups(2).Value, "<option selected=""selected"" value=""([^""]*)""")
            ' Takes the option marked selected, or else the first option, as a browser submits.
            form(list.Groups(1).Value) = If(chosen.Success, chosen, Regex.Match(list.Groups(2).Value, "value=""([^""]*)""")).Groups(1).Value
        Next
        ' Cleared so that an event raised by the previous Raise is not posted again.
        form("__EVENTTARGET") = ""
        Return form
    End Function

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Dim found As Match = Regex.Match(tag, "\b" & name & "=""([^""]*)""")
        Return If(found.Success, found.Groups(1).Value, Nothing)
    End Function

    ' The serial numbers of the bills listed, one a row.
    Public Function Listed() As List(Of String)
        Return Regex.Matches(Html, "\$hidBMCSlno""[^>]*value=""([^""]*)""").Select(Function(m) m.Groups(1).Value).ToList()
    End Function

    ' The field prefix of the listed row of that bill, e.g. "rptResults$ctl01$".
    Public Function Row(ByVal slno As String) As String
        Return Regex.Match(Html, "name=""ctl00\$DoctorContentPlaceHolder\$(rpt\w+\$ctl\d+\$)hidBMCSlno""[^>]*value=""" & slno & """").Groups(1).Value
    End Function

    Public Function Count(ByVal label As String) As String
        Return Regex.Match(Html, "_" & label & """>(\d+)<").Groups(1).Value
    End Function
End Class
