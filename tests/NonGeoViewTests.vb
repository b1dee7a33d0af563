''' <summary>
''' Covers the request page, where an NPA and NXX are chosen, and the view page that shows a code
''' with its Form A and Form C. Request signs in to the request page and submits an NPA and NXX. A
''' valid code moves the browser to the view page; an invalid one stays on the request page with one
''' notification. The tests assert label text, including the placeholders printed for missing
''' values.
''' </summary>
Public Class NonGeoViewTests

    Private Shared Function Request(nxx As String, Optional npa As String = "600") As Browser
        Dim visitor = Browser.SignIn("NonGeo_RqstViewCode")
        visitor.Post(New Dictionary(Of String, String) From {{"comboNPA", npa}, {"txtNXX", nxx}}, button:="btnSubmit")
        Return visitor
    End Function

    <Fact>
    Public Sub RequestedCodeIsShownWithItsFormA()
        Dim visitor = Request("301")
        Assert.EndsWith("/RenvoVan/NonGeo_ViewCode.aspx", visitor.Url.AbsolutePath)
        Assert.Equal("600", visitor.Label("lblNPA"))
        Assert.Equal("301", visitor.Label("lblNXX"))
        Assert.Equal("1001", visitor.Label("lblTix"))
        Assert.Equal("2  (Northwind Telecom)", visitor.Label("lblEntityID"))
        Assert.Equal("A  (Assigned)", visitor.Label("lblStatus"))
        ' Absent remarks appear as the literal text NULL, and the update stamp is shown as
        ' year-month-day hour:minute:second.
        Assert.Equal("NULL", visitor.Label("lblCNARemarks"))
        Assert.Equal("2025-11-03 10:15:00", visitor.Label("lblDBUpdateStamp"))
        Assert.Equal("Initial", visitor.Label("lblFormATypeOfRequest"))
        Assert.Equal("1  (jsmith)", visitor.Label("lblFormAUserID"))
        Assert.Equal("2025-11-01", visitor.Label("lblFormAEffectiveDate"))
        Assert.Equal("There is no Form C for the code", visitor.Label("lblFormCDetails"))
        Assert.False(visitor.Has("lblFormCTix"))
        ' A code reached through the request page shows neither New button.
        Assert.False(visitor.Has("btnNewFormA") OrElse visitor.Has("btnNewFormC"))
    End Sub

    <Theory>
    <InlineData("", "NXX is required")>
    <InlineData("3o1", "The NXX should be an integer")>
    <InlineData("3011", "The NXX should be 3 digits")>
    <InlineData("399", "Non-Geographic Code 600-399 does not exist in the database")>
    Public Sub RequestPageExplainsWhatIsWrongWithTheNXX(nxx As String, message As String)
        ' Empty, non-numeric, four-digit and unknown NXX values each fail a different check.
        Dim visitor = Request(nxx)
        Assert.EndsWith("/NonGeo_RqstViewCode.aspx", visitor.Url.AbsolutePath)
        Assert.Equal("ERRORS:<br> <br> " & message, visitor.Label("lblNotifications"))
    End Sub

    <Fact>
    Public Sub RequestPageListsNPAsWithAFreeCodeAndCancelGoesToTheMenu()
        Dim visitor = Browser.SignIn("NonGeo_RqstViewCode")
        ' Exactly these three NPAs are listed, in this order.
        Assert.Equal({"600", "622", "633"}, visitor.Options("comboNPA"))
        visitor.Post(button:="btnCancel")
        Assert.Equal("/xcalogon/NonGeo_Menu.asp", visitor.Url.AbsolutePath)
    End Sub

    <Fact>
    Public Sub CodeInServiceShowsBothForms()
        Dim visitor = Request("302")
        Assert.Equal("I  (In Service)", visitor.Label("lblStatus"))
        Assert.Equal("Closed", visitor.Label("lblFormAStatus"))
        Assert.Equal("1002", visitor.Label("lblFormCTix"))
        Assert.Equal("2025-06-15", visitor.Label("lblFormCInServiceDate"))
        Assert.Equal("2025-06-18", visitor.Label("lblFormCDate"))
        ' Once a Form C exists, its details replace the no-Form-C text.
        Assert.False(visitor.Has("lblFormCDetails"))
    End Sub

    <Fact>
    Public Sub FreeCodeIsShownAsAvailable()
        Dim visitor = Request("201")
        Assert.Equal("Code is Available (status S)", visitor.Label("lblNonGeoDetails"))
        ' An Available code has no ticket, so none of the ticket labels render.
        Assert.False(visitor.Has("lblTix"))
        Assert.False(visitor.Has("lblFormATix"))
        Assert.False(visitor.Has("lblFormCTix"))
        ' Opening the view page directly, without a request, shows the same Available message.
        visitor = Browser.SignIn("NonGeo_ViewCode")
        Assert.Equal("Code is Available (status S)", visitor.Label("lblNonGeoDetails"))
        Assert.False(visitor.Has("lblTix"))
    End Sub

    <Fact>
    Public Sub StatusWithoutADescriptionIsShownAsNULL()
        ' Code 307 has status P with no description, so NULL appears in the brackets.
        Assert.Equal("P  (NULL)", Request("307").Label("lblStatus"))
    End Sub

    <Fact>
    Public Sub ViewButtonsGoToTheMenuAndToAnotherCode()
        Dim visitor = Request("301")
        visitor.Post(button:="btnViewAnother")
        Assert.EndsWith("/RenvoVan/NonGeo_RqstViewCode.aspx", visitor.Url.AbsolutePath)
        ' The request page reached through View Another accepts a new NXX, and Menu on the
        ' resulting view page returns to the menu.
        visitor.Post(New Dictionary(Of String, String) From {{"txtNXX", "302"}}, button:="btnSubmit")
        visitor.Post(button:="btnMenu")
        Assert.Equal("/xcalogon/NonGeo_Menu.asp", visitor.Url.AbsolutePath)
    End Sub

End Class
