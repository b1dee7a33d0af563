''' <summary>
''' Drives the Backup page's date calculator through a signed-in browser and checks its fixed
''' offsets (+66, -45, +52, +45 days), the custom offset and the month list. Each test posts one
''' control event, reads the resulting fields and compares them with the same Date arithmetic,
''' formatted by Shown as a long invariant-culture date. The page starts from today, so expected
''' values are built from Date.Today.
''' </summary>
Public Class DateCalculatorTests

    Private Shared Function Shown(day As Date) As String
        Return day.ToString("MMMM d, yyyy", CultureInfo.InvariantCulture)
    End Function

    <Fact>
    Public Sub ChosenDayGivesTheOffsetsAndTheCustomDays()
        Dim visitor = Browser.SignIn("Backup")
        ' A day link of the calendar carries the days since 1 January 2000.
        Dim link = Regex.Matches(visitor.Html, "__doPostBack\('Calendar1','(\d+)'\)").Select(Function(m) m.Groups(1).Value).First()
        ' A link of 0 would be 1 January 2000 itself; the first day link on the page is used,
        ' whatever month it shows.
        Dim day = New Date(2000, 1, 1).AddDays(CInt(link))
        ' The custom day count is posted with the calendar click, so txtCustom is expected at day
        ' plus 10.
        visitor.Post(New Dictionary(Of String, String) From {{"txtCustomDays", "10"}}, target:="Calendar1", argument:=link)
        Assert.Equal(Shown(day.AddDays(66)), visitor.Value("txtPlus66"))
        Assert.Equal(Shown(day.AddDays(-45)), visitor.Value("txtMinus45"))
        Assert.Equal(Shown(day.AddDays(52)), visitor.Value("txtPlus52"))
        Assert.Equal(Shown(day.AddDays(45)), visitor.Value("txtPlus45"))
        Assert.Equal(Shown(day.AddDays(10)), visitor.Value("txtCustom"))
        Assert.Equal(CStr(day.Month), visitor.Value("comboMonth"))
    End Sub

    <Fact>
    Public Sub YearButtonsMonthListAndTodayMoveTheDate()
        Dim visitor = Browser.SignIn("Backup")
        visitor.Post(button:="btnYearUp")
        Assert.Equal(Shown(Date.Today.AddYears(1).AddDays(66)), visitor.Value("txtPlus66"))
        visitor.Post(button:="btnYearDown")
        ' After one step up and two steps down, the date sits one year before today.
        visitor.Post(button:="btnYearDown")
        Assert.Equal(Shown(Date.Today.AddYears(-1).AddDays(66)), visitor.Value("txtPlus66"))
        ' February is picked unless today is in February, then March, so the month change is
        ' always visible.
        Dim monthNumber = If(Date.Today.Month = 2, 3, 2)
        visitor.Post(New Dictionary(Of String, String) From {{"comboMonth", CStr(monthNumber)}}, target:="comboMonth")
        ' AddMonths clamps the day: from 31 March, one year back and one month back gives 28
        ' February.
        Dim moved = Date.Today.AddYears(-1).AddMonths(monthNumber - Date.Today.Month)
        Assert.Equal(Shown(moved.AddDays(66)), visitor.Value("txtPlus66"))
        Assert.Equal(CStr(monthNumber), visitor.Value("comboMonth"))
        visitor.Post(button:="btnToday")
        Assert.Equal(Shown(Date.Today.AddDays(66)), visitor.Value("txtPlus66"))
    End Sub

    <Fact>
    Public Sub CustomDaysThatAreNotANumberLeaveTheCustomResultEmpty()
        Dim visitor = Browser.SignIn("Backup")
        ' The value "old" is posted so that an empty result proves the field was cleared, while
        ' the fixed offsets are still computed from today.
        visitor.Post(New Dictionary(Of String, String) From {{"txtCustomDays", "ten"}, {"txtCustom", "old"}}, button:="btnReCalculate")
        Assert.Equal("", visitor.Value("txtCustom"))
        Assert.Equal(Shown(Date.Today.AddDays(45)), visitor.Value("txtPlus45"))
    End Sub

End Class
