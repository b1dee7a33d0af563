' Uses the site that ./run.sh started as a browser does: keeps the session cookie, follows
' redirects, and posts the form back with all its fields.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Browser

    Public Const Site As String = "http://127.0.0.1:8080"

    ''' <summary>
    ''' One cookie container serves every request, so the session cookie set at sign-in travels with
    ''' each later Open and Post, and the default handler follows redirects.
    ''' </summary>
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})

    Public Property Url As Uri
    Public Property Html As String

    ''' <summary>Enters through the logon site's hand-off, as its menu does.</summary>
    Public Shared Function SignIn(page As String, Optional userId As String = "1") As Browser
        Dim visitor As New Browser
        visitor.Open("/RenvoVan/Default.aspx?Auth=drasalix&UserID=" & userId & "&Page=" & page)
        Return visitor
    End Function

    Public Sub Open(path As String)
        Load(client.GetAsync(Site & path).Result)
    End Sub

    ''' <summary>Clicks a button, or raises a postback of a control (AutoPostBack, link, calendar day).</summary>
    Public Sub Post(Optional values As Dictionary(Of String, String) = Nothing, Optional button As String = Nothing,
                    Optional target As String = Nothing, Optional argument As String = "")
        Dim form = Fields()
        If values IsNot Nothing Then
            For Each pair In values
                form(pair.Key) = pair.Value
            Next
        End If
        ' Fields leaves out submit inputs, so only the clicked button's name and value are added
        ' here, as a browser sends them.
        If button IsNot Nothing Then form(button) = Attribute(Regex.Match(Html, "<input[^>]*name=""" & button & """[^>]*>").Value, "value")
        If target IsNot Nothing Then
            form("__EVENTTARGET") = target
            form("__EVENTARGUMENT") = argument
        End If
        ' Attribute values are HTML-encoded, so the action is decoded first; it is then resolved
        ' against Url, which is the address reached after any redirect.
        Dim action = WebUtility.HtmlDecode(Attribute(Regex.Match(Html, "<form[^>]*>").Value, "action"))
        Load(client.PostAsync(New Uri(Url, action), New FormUrlEncodedContent(form)).Result)
    End Sub

    ''' <summary>What a browser would send: text and hidden inputs, checked choices, selected options.</summary>
    Public Function Fields() As Dictionary(Of String, String)
        Dim form As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input[^>]*>")
            Dim type = Attribute(input.Value, "type")
            ' Radio buttons and check boxes are sent only when their tag contains the text checked
            ' anywhere in it.
            If type = "submit" OrElse ((type = "radio" OrElse type = "checkbox") AndAlso Not input.Value.Contains("checked")) Then Continue For
            form(Attribute(input.Value, "name")) = WebUtility.HtmlDecode(Attribute(input.Value, "value"))
        Next
        For Each list As Match In Regex.Matches(Html, "<select name=""([^""]*)""[^>]*>(.*?)</select>", RegexOptions.Singleline)
            ' The pattern expects selected before value, the order in which WebForms renders a
            ' chosen option; when no option is selected, the first one is sent, as a browser does.
            Dim chosen = Regex.Match(list.Groups(2).Value, "<option selected=""selected"" value=""([^""]*)""")
            If Not chosen.Success Then chosen = Regex.Match(list.Groups(2).Value, "<option value=""([^""]*)""")
            form(list.Groups(1).Value) = WebUtility.HtmlDecode(chosen.Groups(1).Value)
        Next
        For Each area As Match In Regex.Matches(Html, "<textarea name=""([^""]*)""[^>]*>(.*?)</textarea>", RegexOptions.Singleline)
            ' Browsers drop a line break that directly follows the textarea tag, so it is trimmed
            ' here as well.
            form(area.Groups(1).Value) = WebUtility.HtmlDecode(area.Groups(2).Value.TrimStart(ControlChars.Cr, ControlChars.Lf))
        Next
        Return form
    End Function

    Public Function Value(name As String) As String
        Return Fields()(name)
    End Function

    ''' <summary>The text of a label, or Nothing where the page does not render it.</summary>
    Public Function Label(id As String) As String
        ' The inner HTML up to the first closing span is decoded but keeps its tags, so a label
        ' holding line breaks reads as text with <br> in it.
        Dim found = Regex.Match(Html, "<span id=""" & id & """[^>]*>(.*?)</span>", RegexOptions.Singleline)
        Return If(found.Success, WebUtility.HtmlDecode(found.Groups(1).Value), Nothing)
    End Function

    Public Function Options(name As String) As String()
        Dim list = Regex.Match(Html, "<select name=""" & name & """[^>]*>(.*?)</select>", RegexOptions.Singleline).Groups(1).Value
        Return Regex.Matches(list, "value=""([^""]*)""").Select(Function(m) WebUtility.HtmlDecode(m.Groups(1).Value)).ToArray()
    End Function

    Public Function Has(id As String) As Boolean
        Return Html.Contains("id=""" & id & """")
    End Function

    Private Shared Function Attribute(tag As String, name As String) As String
        ' The leading whitespace keeps a name such as name from matching inside data-name; a
        ' missing attribute gives an empty string.
        Return Regex.Match(tag, "\s" & name & "=""([^""]*)""").Groups(1).Value
    End Function

    Private Sub Load(response As HttpResponseMessage)
        Url = response.RequestMessage.RequestUri
        Html = response.Content.ReadAsStringAsync().Result
        ' Any non-success status fails the test, with the page body included in the message.
        Assert.True(response.IsSuccessStatusCode, Url.ToString() & " answered " & CInt(response.StatusCode) & ": " & Html)
    End Sub

End Class
