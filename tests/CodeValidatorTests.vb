''' <summary>
''' Drives the CodeValidator page through Browser and checks the report it renders for a chosen NPA,
''' rate center and NXX. Validate signs in, posts an NPA change when one is needed so that the
''' rate-center list reloads, and then clicks the validate button. Plain turns the resulting HTML
''' into one line of text, so a whole report row can be matched as a single phrase. Every expected
''' name and number is a literal tied to the data the site serves, and the tests run one at a time
''' because the assembly attribute beside Browser disables parallel runs.
''' </summary>
Public Class CodeValidatorTests

    Private Shared Function Validate(npa As String, rateCenter As String, nxx As String) As Browser
        Dim visitor = Browser.SignIn("CodeValidator")
        ' The postback on comboNPA reloads the rate centers for the new NPA before one of them is
        ' chosen; 450 is the first option and so is already selected on load, which needs no
        ' postback.
        If npa <> "450" Then visitor.Post(New Dictionary(Of String, String) From {{"comboNPA", npa}}, target:="comboNPA")
        visitor.Post(New Dictionary(Of String, String) From {{"comboRateCenter", rateCenter}, {"txtNXX", nxx}}, button:="btnValidate")
        Return visitor
    End Function

    ''' <summary>
    ''' Tags become spaces, entities are decoded and runs of whitespace collapse, so
    ''' &lt;td&gt;450&lt;/td&gt;&lt;td&gt;221&lt;/td&gt; reads as " 450 221 ".
    ''' </summary>
    Private Shared Function Plain(html As String) As String
        Return Regex.Replace(WebUtility.HtmlDecode(Regex.Replace(html, "<[^>]*>", " ")), "\s+", " ")
    End Function

    <Fact>
    Public Sub ValidateReportsTheRequestedCodeItsNeighboursAndAPrimaryIssue()
        Dim report = Plain(Validate("450", "Alderbrook", "221").Html)
        Assert.Contains("CNA - Requested Code Validation Report", report)
        Assert.Contains("Requested Code NPA NXX Status Company OCN Rate Center Public Remarks 450 221 In Service Northwind Telecom 1234 Alderbrook Sample code", report)
        Assert.Contains("Neighbouring Codes NPA NXX Status Company OCN Rate Center Public Remarks 514 221 In Service Bluewater Networks 5678 Harbourview Neighbour code", report)
        Assert.Contains("Primary EAS Issues Detected Requested In Service 1) 450 Alderbrook 514 Harbourview 514 Harbourview 514 Harbourview", report)
        Assert.DoesNotContain("Validation Notes", report)
    End Sub

    <Theory>
    <InlineData("450", "Birchfield", "222", "Secondary EAS Issues Detected Requested In Service 1) 450 Birchfield 514 Ironside 450 Midway 514 Ironside 514 Ironside")>
    <InlineData("450", "Cedarvale", "223", "Secondary EAS Issues Detected Requested In Service 1) 450 Cedarvale 514 Juniper 450 Cedarvale 514 Northgate 450 Cedarvale")>
    <InlineData("450", "Glenhaven", "228", "Secondary EAS Issues Detected Requested In Service 1) 450 Glenhaven 514 Marlowe 450 Glenhaven 514 Thornbury 450 Glenhaven")>
    <InlineData("450", "Dunmore", "225", "Tertiary EAS Issues Detected Requested In Service 1) 450 Dunmore 514 Lakeshore 450 Pinecrest 514 Summit 450 Riverton 450 Riverton")>
    <InlineData("450", "Foxhollow", "224", "Validation Notes 1) Special Notice for 450 Foxhollow - Foxhollow joins the Elmwood exchange next year.")>
    <InlineData("873", "Tundra Bay", "221", "Validation Notes 1) The requested code of 221 resides within the 10-digit dialing NPA of 873. No EAS checks were performed.")>
    <InlineData("579", "Vale Ridge", "231", "Validation Notes 1) The neighbouring NPA of 819 requires directional 10-digit dialing from the requested NPA of 579. No EAS checks were performed for that neighbouring code.")>
    Public Sub EachKindOfResultHasItsSection(npa As String, rateCenter As String, nxx As String, section As String)
        Dim report = Plain(Validate(npa, rateCenter, nxx).Html)
        Assert.Contains(section, report)
        ' Exactly one issues or notes heading may appear, so a case that also produced another
        ' kind of section fails.
        Assert.Single(Regex.Matches(report, "Issues Detected|Validation Notes"))
    End Sub

    <Fact>
    Public Sub CodeWithoutLocalCallingOverlapHasNoIssuesAndNoNotes()
        Dim report = Plain(Validate("450", "Elmwood", "224").Html)
        Assert.Contains("514 224 In Service Northwind Telecom 1234 Kingsmere", report)
        Assert.DoesNotContain("Issues Detected", report)
        Assert.DoesNotContain("Validation Notes", report)
    End Sub

    <Fact>
    Public Sub CodeWithoutAStatusDescriptionOrANeighbourCodeStillGetsItsReport()
        Dim report = Plain(Validate("450", "Elmwood", "229").Html)
        Assert.Contains("Requested Code NPA NXX Status Company OCN Rate Center Public Remarks 450 229 Elmwood", report)
        Assert.Contains("Neighbouring Codes NPA NXX Status Company OCN Rate Center Public Remarks 514 229 ", report)
    End Sub

    <Fact>
    Public Sub RateCentersFollowTheChosenNPAAndItsSubstitution()
        Dim visitor = Browser.SignIn("CodeValidator")
        ' The NPA list comes in this order, and on first load the second list already holds the
        ' rate centers of 450.
        Assert.Equal({"450", "514", "579", "819", "873"}, visitor.Options("comboNPA"))
        Assert.Equal({"Alderbrook", "Birchfield", "Cedarvale", "Dunmore", "Elmwood", "Foxhollow", "Glenhaven"}, visitor.Options("comboRateCenter"))
        visitor.Post(New Dictionary(Of String, String) From {{"comboNPA", "579"}}, target:="comboNPA")
        Assert.Equal({"Vale Ridge", "Westport"}, visitor.Options("comboRateCenter"))
        visitor.Post(New Dictionary(Of String, String) From {{"comboNPA", "514"}}, target:="comboNPA")
        Assert.Equal({"Harbourview", "Ironside", "Juniper", "Kingsmere", "Lakeshore", "Marlowe"}, visitor.Options("comboRateCenter"))
    End Sub

    <Theory>
    <InlineData("199")>
    <InlineData("2a1")>
    <InlineData("2001")>
    Public Sub NXXOutside200To999IsRejected(nxx As String)
        Dim visitor = Validate("450", "Alderbrook", nxx)
        ' The label's inner HTML is compared, so its two <br> tags are part of the expected text;
        ' 199 is below 200, 2a1 holds a letter and 2001 has four digits.
        Assert.Equal("Error Validating your Input!<br><br>Correct Parameters then Continue", visitor.Label("StatusPanel"))
        Assert.DoesNotContain("Validation Report", visitor.Html)
    End Sub

End Class
