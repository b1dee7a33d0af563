''' <summary>
''' Exercises the Form A filing page for non-geographic codes: opening defaults, panel switching,
''' date links, the totals calculation, validation messages and a successful filing that lands on
''' the view page. GrowthForm signs in, optionally changes the NPA and switches to a Growth request,
''' while RequestValues and GrowthValues supply field values that pass every check. Tests then
''' overwrite single entries to provoke one error at a time and read the notification label through
''' Errors.
''' </summary>
Public Class FormATests

    Private Shared Function Screen(day As Date) As String
        Return day.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>A Form A filled in so that every check passes for user 1, whose entity has an Initial code.</summary>
    Private Shared Function GrowthForm(Optional npa As String = "600") As Browser
        Dim visitor = Browser.SignIn("NonGeo_FormA_FillForm")
        ' 600 is already selected when the form opens, so the NPA is posted only when another one
        ' is wanted; changing it refills the NXX with that NPA's first free code.
        If npa <> "600" Then visitor.Post(New Dictionary(Of String, String) From {{"comboNPA", npa}}, target:="comboNPA")
        ' Target $1 is the second radio item, the Growth choice; this postback swaps in the Growth
        ' panel with its forecast fields.
        visitor.Post(New Dictionary(Of String, String) From {{"rblTypeOfRequest", "Growth"}}, target:="rblTypeOfRequest$1")
        Return visitor
    End Function

    Private Shared Function RequestValues() As Dictionary(Of String, String)
        ' The Effective Date is exactly Application Date plus 21 days, the earliest date allowed,
        ' and Last Correspondence falls after Date of Receipt.
        Return New Dictionary(Of String, String) From {
            {"txtAuthRepName", "Jo Smith"}, {"txtAuthRepTitle", "Director"}, {"txtOCN", "1234"},
            {"txtApplicationDate", "01/12/2026"}, {"txtDateOfReceipt", "02/12/2026"}, {"txtLastCorrespondenceDate", "03/12/2026"},
            {"txtNameOfService", "Help line"}, {"txtEffectiveDate", "22/12/2026"}}
    End Function

    Private Shared Function GrowthValues() As Dictionary(Of String, String)
        Dim values = RequestValues()
        For Each pair In New Dictionary(Of String, String) From {
            {"txtSummaryAssigned", "2"}, {"txtSummaryReserved", "0"}, {"txtSummaryPendingAssignment", "0"}, {"txtSummaryPendingReservation", "0"},
            {"txtAvailableAssigned", "120"}, {"txtAvailablePending", "30"}}
            values(pair.Key) = pair.Value
        Next
        ' The history months hold 1 to 6, whose mean is 3.5, so the expected average growth of 10
        ' comes from the forecasts rather than from this history.
        For monthNumber = 1 To 6
            values("txtHistory" & monthNumber) = CStr(monthNumber)
        Next
        ' Twelve forecasts of 10 give an average growth of 10, and 150 / 10 = 15 months to
        ' exhaust.
        For monthNumber = 1 To 12
            values("txtForecast" & monthNumber) = "10"
        Next
        Return values
    End Function

    Private Shared Function Errors(visitor As Browser) As String
        Return visitor.Label("lblNotifications")
    End Function

    <Fact>
    Public Sub FormAFiledForAFreeCodeAssignsItAndIsShownOnTheViewPage()
        ' For NPA 633 the first free code is 201, so filing assigns 633-201 under ticket 1007.
        Dim visitor = GrowthForm("633")
        Assert.Equal("201", visitor.Value("txtNXX"))
        visitor.Post(GrowthValues(), button:="btnSubmit")
        Assert.EndsWith("/RenvoVan/NonGeo_ViewCode.aspx", visitor.Url.AbsolutePath)
        Assert.Equal("633", visitor.Label("lblNPA"))
        Assert.Equal("201", visitor.Label("lblNXX"))
        Assert.Equal("A  (Assigned)", visitor.Label("lblStatus"))
        Assert.Equal("1007", visitor.Label("lblTix"))
        Assert.Equal("1007", visitor.Label("lblFormATix"))
        Assert.Equal("Growth", visitor.Label("lblFormATypeOfRequest"))
        Assert.Equal("Open", visitor.Label("lblFormAStatus"))
        ' The entered 22/12/2026 is shown in year-month-day form.
        Assert.Equal("2026-12-22", visitor.Label("lblFormAEffectiveDate"))
        Assert.Equal("There is no Form C for the code", visitor.Label("lblFormCDetails"))
        ' A newly assigned code offers a new Form A but no new Form C.
        Assert.False(visitor.Has("btnNewFormC"))
        visitor.Post(button:="btnNewFormA")
        Assert.EndsWith("/RenvoVan/NonGeo_FormA_FillForm.aspx", visitor.Url.AbsolutePath)
    End Sub

    <Fact>
    Public Sub FormOpensWithTheFirstFreeCodeAndTheContactBlocks()
        Dim visitor = Browser.SignIn("NonGeo_FormA_FillForm")
        Assert.Equal("600", visitor.Value("comboNPA"))
        Assert.Equal("201", visitor.Value("txtNXX"))
        Assert.Equal("Northwind Telecom", visitor.Label("lblAppEntityName"))
        Assert.Equal("Jo Smith", visitor.Label("lblAppContactName"))
        Assert.Equal("Numbering Administrator", visitor.Label("lblCNAEntityName"))
        Assert.Equal("100", visitor.Label("lblCNAExtension"))
        ' The entity ID label belongs to the view page, not to this form.
        Assert.False(visitor.Has("lblEntityID"))
        ' txtNXX is blanked together with the NPA change, and the page refills it with 622's first
        ' free code, 203.
        visitor.Post(New Dictionary(Of String, String) From {{"comboNPA", "622"}, {"txtNXX", ""}}, target:="comboNPA")
        Assert.Equal("203", visitor.Value("txtNXX"))
        visitor.Post(button:="btnCancel")
        ' Cancel leaves this site for the menu under a different path.
        Assert.Equal("/xcalogon/NonGeo_Menu.asp", visitor.Url.AbsolutePath)
    End Sub

    <Fact>
    Public Sub TypeOfRequestSwitchesThePanels()
        Dim visitor = Browser.SignIn("NonGeo_FormA_FillForm")
        Assert.True(visitor.Has("txtApprovalRequired"))
        ' The form opens as an Initial request, so the regulatory approval text is shown and the
        ' Growth forecast fields are absent.
        Assert.False(visitor.Has("txtForecast1"))
        visitor.Post(New Dictionary(Of String, String) From {{"rblTypeOfRequest", "Growth"}}, target:="rblTypeOfRequest$1")
        Assert.False(visitor.Has("txtApprovalRequired"))
        Assert.True(visitor.Has("txtForecast1"))
        visitor.Post(New Dictionary(Of String, String) From {{"rblTypeOfRequest", "Initial"}}, target:="rblTypeOfRequest$0")
        Assert.True(visitor.Has("txtApprovalRequired"))
    End Sub

    <Fact>
    Public Sub TodayLinksAndTheEffectiveDateLink()
        Dim visitor = Browser.SignIn("NonGeo_FormA_FillForm")
        visitor.Post(target:="linkApplicationDateToday")
        visitor.Post(target:="linkDateOfRcptToday")
        visitor.Post(target:="linkLastCorrespondenceDateToday")
        Assert.Equal(Screen(Date.Today), visitor.Value("txtApplicationDate"))
        Assert.Equal(Screen(Date.Today), visitor.Value("txtDateOfReceipt"))
        Assert.Equal(Screen(Date.Today), visitor.Value("txtLastCorrespondenceDate"))
        ' 25/12/2026 + 21 days is 6 days to 31 December, then 15 more, giving 15/01/2027.
        visitor.Post(New Dictionary(Of String, String) From {{"txtApplicationDate", "25/12/2026"}}, target:="linkEffectiveDateAppPlus21Days")
        Assert.Equal("15/01/2027", visitor.Value("txtEffectiveDate"))
        ' Only day/month/year text parses, so a year-first date makes the link report a format
        ' error.
        visitor.Post(New Dictionary(Of String, String) From {{"txtApplicationDate", "2026-12-25"}}, target:="linkEffectiveDateAppPlus21Days")
        Assert.Equal("ERROR: <BR><BR> Effective Date Calculation failed - Check Application Date format", Errors(visitor))
    End Sub

    <Fact>
    Public Sub CalculateTotalsFillsTheResultsOrReportsTheFailure()
        Dim visitor = GrowthForm()
        visitor.Post(GrowthValues(), button:="btnCalculateTotals")
        Assert.Equal("150", visitor.Value("txtAvailableTotal"))
        Assert.Equal("10", visitor.Value("txtAverageGrowthRate"))
        Assert.Equal("15", visitor.Value("txtMonthsToExhaust"))
        Dim noGrowth = GrowthValues()
        For monthNumber = 1 To 12
            noGrowth("txtForecast" & monthNumber) = "0"
        Next
        ' With every forecast at 0 the average growth is 0, and the months to exhaust would divide
        ' by zero, so the page reports failure.
        visitor.Post(noGrowth, button:="btnCalculateTotals")
        Assert.Equal("ERROR: <BR><BR> Calculations failed (numbers missing?  divide by zero?)", Errors(visitor))
    End Sub

    <Fact>
    Public Sub EmptyFormListsEveryRequiredField()
        Dim visitor = Browser.SignIn("NonGeo_FormA_FillForm")
        ' The NXX is blanked explicitly because the form pre-fills the first free code; an empty
        ' NXX then raises both the required and the integer messages.
        visitor.Post(New Dictionary(Of String, String) From {{"txtNXX", ""}}, button:="btnSubmit")
        Dim message = Errors(visitor)
        ' Each missing field adds its own " <br> " separated line to the single notification.
        For Each field In {"NXX", "Authorized Rep Name", "Authorized Rep Title", "Application Date", "OCN", "Date of Receipt",
                           "Last Correspondence Date", "Name Of Service", "Effective Date"}
            Assert.Contains(" <br> " & field & " is required", message)
        Next
        Assert.Contains("The NXX should be an integer", message)
        ' The request type defaults to Initial, so the empty approval texts add this error as
        ' well.
        Assert.Contains("Initial Code requires one of the Regulatory Approval texts to be filled in", message)
        Assert.EndsWith("/NonGeo_FormA_FillForm.aspx", visitor.Url.AbsolutePath)
    End Sub

    <Fact>
    Public Sub InitialCodeComesBeforeGrowthForAnEntity()
        ' User 1's entity already holds an Initial code, so a valid Initial request is refused;
        ' user 2's entity holds none, so a Growth request is refused.
        Dim initial = Browser.SignIn("NonGeo_FormA_FillForm")
        Dim values = RequestValues()
        values("txtApprovalRequired") = "Approval on file"
        initial.Post(values, button:="btnSubmit")
        Assert.Equal("ERRORS:<br> <br> This entity already has an Initial code - use a Growth code", Errors(initial))

        Dim growth = Browser.SignIn("NonGeo_FormA_FillForm", "2")
        growth.Post(New Dictionary(Of String, String) From {{"rblTypeOfRequest", "Growth"}}, target:="rblTypeOfRequest$1")
        values = GrowthValues()
        ' The second user files with a different OCN from the first.
        values("txtOCN") = "5678"
        growth.Post(values, button:="btnSubmit")
        Assert.Equal("ERRORS:<br> <br> This entity has no Initial code yet - use an Initial code", Errors(growth))
    End Sub

    <Fact>
    Public Sub FailedSaveIsReportedAndLeavesTheCodeFree()
        Dim visitor = GrowthForm("622")
        Dim values = GrowthValues()
        ' A 101-character service name passes validation, but the save fails.
        values("txtNameOfService") = New String("x"c, 101)
        visitor.Post(values, button:="btnSubmit")
        Assert.Equal("ERRORS:<br> Error saving Form A - Try again or call for help ??!?!", Errors(visitor))
        ' A new form for 622 still offers 203, so the failed save did not take the code.
        Assert.Equal("203", GrowthForm("622").Value("txtNXX"))
    End Sub

    <Theory>
    <InlineData("txtEffectiveDate", "21/12/2026", "Effective Date is before (Application Date + 21 days)")>
    <InlineData("txtEffectiveDate", "02/06/2027", "Effective Date is after (Application Date + 6 months)")>
    <InlineData("txtLastCorrespondenceDate", "01/12/2026", "Last Correspondence Date is before Date of Receipt")>
    <InlineData("txtApplicationDate", "2026-12-01", "Application Date incorrect format")>
    <InlineData("txtNXX", "301", "Non-Geographic Code 600-301 is NOT available")>
    <InlineData("txtOCN", "x999", "The OCN X999 is NOT valid in the xca_Entity_OCN_Web table")>
    Public Sub SubmitRejectsBadDatesUnavailableCodesAndUnknownOCNs(field As String, value As String, message As String)
        Dim visitor = GrowthForm()
        Dim values = GrowthValues()
        ' Only one field is replaced, so each case yields a single message after the ERRORS
        ' prefix.
        values(field) = value
        visitor.Post(values, button:="btnSubmit")
        Assert.Equal("ERRORS:<br> <br> " & message, Errors(visitor))
    End Sub

End Class
