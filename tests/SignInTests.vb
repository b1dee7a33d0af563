''' <summary>
''' Checks the hand-off into the site. Default.aspx takes Auth, UserID and Page query values, stores
''' the session and sends the browser to the named page, or keeps it on Default when any of them is
''' refused.
''' </summary>
Public Class SignInTests

    <Fact>
    Public Sub HandOffStoresTheSessionAndOpensThePage()
        Dim visitor = Browser.SignIn("Backup")
        Assert.EndsWith("/RenvoVan/Backup.aspx", visitor.Url.AbsolutePath)
        Assert.True(visitor.Has("Calendar1"))
    End Sub

    <Fact>
    Public Sub PageWithoutTheSessionGoesBackToDefault()
        ' A fresh browser has no session, so the protected page redirects to Default.
        Dim visitor As New Browser
        visitor.Open("/RenvoVan/Backup.aspx")
        Assert.EndsWith("/RenvoVan/Default.aspx", visitor.Url.AbsolutePath)
    End Sub

    <Fact>
    Public Sub HandOffWithoutTheRightAuthStaysOnDefault()
        Dim visitor As New Browser
        visitor.Open("/RenvoVan/Default.aspx?Auth=other&UserID=1&Page=Backup")
        Assert.EndsWith("/RenvoVan/Default.aspx", visitor.Url.AbsolutePath)
    End Sub

    <Fact>
    Public Sub HandOffOpensOnlyPagesOfThisSite()
        ' Redirects are not followed so the Location header can be inspected; it is resolved
        ' against the request URI in case it is relative.
        Using client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False})
            Dim response = client.GetAsync(Browser.Site & "/RenvoVan/Default.aspx?Auth=drasalix&UserID=1&Page=http://example.com/x").Result
            Dim target As New Uri(response.RequestMessage.RequestUri, response.Headers.Location)
            Assert.Equal("127.0.0.1", target.Host)
            Assert.StartsWith("/RenvoVan/", target.AbsolutePath)
        End Using
    End Sub

    <Theory>
    <InlineData("NonGeo_RqstViewCode")>
    <InlineData("NonGeo_ViewCode")>
    <InlineData("NonGeo_FormA_FillForm")>
    <InlineData("NonGeo_FormC_FillForm")>
    Public Sub NonGeoPagesSendBackAUserIDThatIsNotA16BitInteger(page As String)
        ' 70000 exceeds 32767, the largest 16-bit signed integer, so each of these pages sends the
        ' visitor back.
        Dim visitor = Browser.SignIn(page, "70000")
        Assert.EndsWith("/RenvoVan/Default.aspx", visitor.Url.AbsolutePath)
    End Sub

End Class
