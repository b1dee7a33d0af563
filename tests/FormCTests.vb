''' <summary>
''' Exercises the Form C page, which puts an assigned code with an open Form A into service. Submit
''' signs in and posts every required field at once, so each case varies only the NXX, the
''' in-service date or the title. The expected notification holds a single message because the
''' checks stop at the first failure.
''' </summary>
Public Class FormCTests

    ''' <summary>
    ''' Title defaults to Director; passing a 101-character title makes the save fail.
    ''' </summary>
    Private Shared Function Submit(nxx As String, inServiceDate As String, Optional title As String = "Director") As Browser
        Dim visitor = Browser.SignIn("NonGeo_FormC_FillForm")
        visitor.Post(New Dictionary(Of String, String) From {
            {"txtNXX", nxx}, {"txtAuthRepName", "Jo Smith"}, {"txtAuthRepTitle", title},
            {"txtFormCDate", "10/12/2026"}, {"txtInServiceDate", inServiceDate}}, button:="btnSubmit")
        Return visitor
    End Function

    <Fact>
    Public Sub FormCPutsTheCodeInServiceAndClosesItsFormA()
        Dim visitor = Browser.SignIn("NonGeo_FormC_FillForm")
        Assert.Equal("600", visitor.Value("comboNPA"))
        Assert.Equal("Northwind Telecom", visitor.Label("lblAppEntityName"))
        Assert.Equal("Numbering Administrator", visitor.Label("lblCNAEntityName"))
        ' The fetch link reads the Form A effective date of 600-306 into the in-service date
        ' field, so the NXX must be posted with it.
        visitor.Post(New Dictionary(Of String, String) From {{"txtNXX", "306"}, {"txtAuthRepName", "Jo Smith"}, {"txtAuthRepTitle", "Director"}},
                     target:="linkInServiceDateFetchEffectiveDateFormA")
        Assert.Equal("15/01/2026", visitor.Value("txtInServiceDate"))
        visitor.Post(target:="linkFormCDateToday")
        Assert.Equal(Date.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), visitor.Value("txtFormCDate"))
        ' Submitting puts 306 in service (status I), closes its Form A and records Form C ticket
        ' 1006, with dates shown year-month-day.
        visitor.Post(button:="btnSubmit")
        Assert.EndsWith("/RenvoVan/NonGeo_ViewCode.aspx", visitor.Url.AbsolutePath)
        Assert.Equal("306", visitor.Label("lblNXX"))
        Assert.Equal("I  (In Service)", visitor.Label("lblStatus"))
        Assert.Equal("Closed", visitor.Label("lblFormAStatus"))
        Assert.Equal("1006", visitor.Label("lblFormCTix"))
        Assert.Equal("2026-01-15", visitor.Label("lblFormCInServiceDate"))
        Assert.Equal(Date.Today.ToString("yyyy-MM-dd"), visitor.Label("lblFormCDate"))
        Assert.Equal("2  (Northwind Telecom)", visitor.Label("lblFormCEntityID"))
        ' An in-service code offers a new Form C but no new Form A.
        Assert.False(visitor.Has("btnNewFormA"))
        visitor.Post(button:="btnNewFormC")
        Assert.EndsWith("/RenvoVan/NonGeo_FormC_FillForm.aspx", visitor.Url.AbsolutePath)
    End Sub

    <Theory>
    <InlineData("3o1", "The NXX should be an integer")>
    <InlineData("201", "The Status of Non-Geographic Code 600-201 is not currently Assigned (A), but Available (S)")>
    <InlineData("304", "Non-Geographic Code 600-304 has no Form A")>
    <InlineData("305", "Form A for Non-Geographic Code 600-305 is not open")>
    <InlineData("303", "Non-Geographic Code assigned to different Entity (Maple Mobile)")>
    Public Sub EachCodeCheckStopsTheChain(nxx As String, message As String)
        Dim visitor = Submit(nxx, "01/06/2026")
        Assert.Equal("ERRORS:<br> <br> " & message, visitor.Label("lblNotifications"))
        Assert.EndsWith("/NonGeo_FormC_FillForm.aspx", visitor.Url.AbsolutePath)
    End Sub

    <Fact>
    Public Sub FailedSaveIsReportedOnTheForm()
        ' 301 passes every code check, and 01/06/2026 follows its 01/11/2025 effective date, so
        ' only the over-long title is left to fail, at save time.
        Dim visitor = Submit("301", "01/06/2026", New String("x"c, 101))
        Assert.Equal("ERRORS:<br> Error saving Form C - Try again or call for help ??!?!", visitor.Label("lblNotifications"))
        Assert.EndsWith("/NonGeo_FormC_FillForm.aspx", visitor.Url.AbsolutePath)
    End Sub

    <Fact>
    Public Sub InServiceDateMayNotPrecedeTheEffectiveDate()
        ' 31/10/2025 is one day before 301's effective date; the same day would pass, since the
        ' rule is on or after.
        Dim visitor = Submit("301", "31/10/2025")
        Assert.Equal("ERRORS:<br> <br> In-Service Date must be on or after the Form A Effective Date (01/11/2025)", visitor.Label("lblNotifications"))
    End Sub

    <Fact>
    Public Sub RequiredFieldsAndDateFormats()
        Dim visitor = Browser.SignIn("NonGeo_FormC_FillForm")
        visitor.Post(button:="btnSubmit")
        ' With nothing filled, all five required messages appear in form order.
        Assert.Equal("ERRORS:<br> <br> NXX is required <br> Authorized Rep Name is required <br> Authorized Rep Title is required" &
                     " <br> FormC Date is required <br> In-Service Date is required", visitor.Label("lblNotifications"))
        ' A year-first in-service date is refused even though every other field is valid.
        visitor = Submit("301", "2025-12-01")
        Assert.Equal("ERRORS:<br> <br> In-Service Date incorrect format", visitor.Label("lblNotifications"))
    End Sub

    <Fact>
    Public Sub EffectiveDateLinkSaysWhenTheCodeHasNoFormA()
        Dim visitor = Browser.SignIn("NonGeo_FormC_FillForm")
        visitor.Post(New Dictionary(Of String, String) From {{"txtNXX", "304"}}, target:="linkInServiceDateFetchEffectiveDateFormA")
        ' 304 has no Form A, so there is no effective date to fetch and the field stays empty.
        Assert.Equal("ERRORS:<br> Error fetching Effective Date - Ensure NPA/NXX are correct", visitor.Label("lblNotifications"))
        Assert.Equal("", visitor.Value("txtInServiceDate"))
        visitor.Post(button:="btnCancel")
        Assert.Equal("/xcalogon/NonGeo_Menu.asp", visitor.Url.AbsolutePath)
    End Sub

End Class
