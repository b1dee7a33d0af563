''' <summary>
''' A date calculator page that shows dates at fixed day offsets (+66, -45, +52, +45) and a
''' user-entered offset from the date selected on Calendar1. Page_Load first redirects unless the
''' session's stored AuthToken equals the current session ID. On first load it selects today and
''' fills the outputs. Every handler changes the selection and visible month as needed, then calls
''' CalculateDates, which recomputes every output from Calendar1.SelectedDate.
''' </summary>
Public Class DateCalculator
    Inherits System.Web.UI.Page
    Public dateToday As Date
    Public dateReference As Date

    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

#Region "Web Form Designer Generated Code"

    'This call is required by the Web Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    'NOTE: The following placeholder declaration is required by the Web Form Designer.
    'Do not delete or move it.
    Private designerPlaceholderDeclaration As System.Object

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Session.SessionID <> CStr(Session("AuthToken")) Then Response.Redirect("/RenvoVan/Default.aspx")

        ' This runs on every request, postbacks included, so btnToday_Click uses the time of the
        ' current click rather than the first load.
        dateToday = Now
        If Not Page.IsPostBack Then
            Calendar1.TodaysDate = dateToday
            Calendar1.SelectedDate = dateToday

            CalculateDates()
        End If
    End Sub

    Public Sub CalculateDates()
        dateReference = Calendar1.SelectedDate
        ' For example, a reference of March 1, 2024 gives May 6, 2024 here.
        txtPlus66.Text = Format(DateAdd(DateInterval.Day, 66, dateReference), "MMMM d, yyyy")
        txtMinus45.Text = Format(DateAdd(DateInterval.Day, -45, dateReference), "MMMM d, yyyy")
        txtPlus52.Text = Format(DateAdd(DateInterval.Day, 52, dateReference), "MMMM d, yyyy")
        txtPlus45.Text = Format(DateAdd(DateInterval.Day, 45, dateReference), "MMMM d, yyyy")
        Try
            ' Text that is empty or non-numeric makes CInt throw. A result outside the Date range
            ' makes DateAdd throw. In both cases the catch blanks the custom result instead of
            ' failing the page.
            Dim customDays As Integer = CInt(txtCustomDays.Text)
            txtCustom.Text = Format(DateAdd(DateInterval.Day, customDays, dateReference), "MMMM d, yyyy")
        Catch ex As Exception
            txtCustom.Text = ""
        End Try
        ' This keeps the month dropdown in step with the selection, so its values are expected to
        ' be "1" through "12".
        comboMonth.SelectedValue = CStr(Calendar1.SelectedDate.Month)
    End Sub

    Private Sub btnYearDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYearDown.Click
        Calendar1.SelectedDate = DateAdd(DateInterval.Year, -1, Calendar1.SelectedDate)
        ' Without this line the calendar could keep showing the old month while the selection
        ' moves a year away. A selected February 29 becomes February 28, because DateAdd clamps
        ' the day to the month's end.
        Calendar1.VisibleDate = Calendar1.SelectedDate
        CalculateDates()
    End Sub

    Private Sub btnYearUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYearUp.Click
        Calendar1.SelectedDate = DateAdd(DateInterval.Year, 1, Calendar1.SelectedDate)
        Calendar1.VisibleDate = Calendar1.SelectedDate
        CalculateDates()
    End Sub

    Private Sub comboMonth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboMonth.SelectedIndexChanged
        'convert 1-12 to months
        Dim dateNewYear As Date
        Dim newMonth As Integer = CInt(comboMonth.SelectedValue)
        ' This first steps back to January of the same year: month 5 adds -4 months. Then newMonth
        ' - 1 months are added. With May 31 selected and February chosen, this gives January 31
        ' and then February 28, or February 29 in a leap year.
        dateNewYear = DateAdd(DateInterval.Month, -1 * Calendar1.SelectedDate.Month + 1, Calendar1.SelectedDate)
        Calendar1.SelectedDate = DateAdd(DateInterval.Month, newMonth - 1, dateNewYear)
        Calendar1.VisibleDate = Calendar1.SelectedDate
        CalculateDates()
    End Sub

    Private Sub btnToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToday.Click
        Calendar1.SelectedDate = dateToday
        Calendar1.VisibleDate = dateToday
        CalculateDates()
    End Sub

    Private Sub Calendar1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calendar1.SelectionChanged
        CalculateDates()
    End Sub

    Private Sub btnReCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReCalculate.Click
        CalculateDates()
    End Sub
End Class
