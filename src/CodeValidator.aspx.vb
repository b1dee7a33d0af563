' Builds an HTML report that checks a requested NXX, within a chosen NPA and rate center, against
' the EAS sets of the NPA's neighbours, and writes it straight to the response. Page_Load fills
' the NPA and rate-center lists. btnValidate_Click checks the NXX, clears the summary tables and
' calls ValidateRequestedCode. That method gathers neighbours and compares EAS sets at primary,
' secondary and tertiary depth through GetLocals, FindMatchingRows and CompareLocals, then sends
' the output of BuildValidationReport. All shared state lives in page fields: the requested
' values, the result flags, the summary tables and the loop rows drNeighbour, drRequestedPrimary
' and drNeighbourPrimary, which CompareLocals reads and so must only be called inside those loops.
' The database helpers let SqlDataAdapter.Fill open their connections, and most pass errors to
' DisplayError, which rethrows them.
Option Explicit On

Imports System.IO
Imports System.Data.SqlClient
Imports System.Web.UI
Imports System.Web.UI.WebControls
Partial Public Class CodeValidator
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Tells GetLocals whether to put the inferred entry, in which a rate center reaches itself, at
    ''' the front of the set. Primary sets get it, so a neighbour that is the requested rate center,
    ''' or that lists it as a destination, matches directly. Secondary sets hold only the raw
    ''' DRASALIX_EAS rows.
    ''' </summary>
    Public Enum EASType
        Primary
        Secondary
    End Enum
    ''' <summary>
    ''' Picks the summary table that CompareLocals fills for each match and the current rows it
    ''' copies into the NPA/RC columns. Primary writes three NPA/RC pairs, both Secondary modes
    ''' write four, and Tertiary writes five.
    ''' </summary>
    Public Enum EASCompareMode
        Primary
        SecondaryLeft
        SecondaryRight
        Tertiary
    End Enum
    'Requested Code Info
    Public drCurrentRequest As DataRow
    ''' <summary>
    ''' ValidateRequestedCode copies these from the controls. The report builders, CompareLocals,
    ''' GetNeighbours, GetNPADescriptionInfo and GetDirectional10D_Ind read them later, so they must
    ''' be set before any of those run.
    ''' </summary>
    Public strRequestedNPA As String
    Public strRequestedRateCenter As String
    Public strRequestedNXX As String
    'Requested Code Validation Indicators
    Public boolTenDigit_Ind As Boolean
    ''' <summary>
    ''' Result flags set during ValidateRequestedCode. boolFirst_Ind, boolSecond_Ind and
    ''' boolThird_Ind decide which single EAS section ReportOptionalEASIssues emits. The Left and
    ''' Right flags only record which secondary direction matched, and FillRequestedInfoData copies
    ''' them.
    ''' </summary>
    Public boolFirst_Ind As Boolean
    Public boolSecond_Ind As Boolean
    ''' <summary>
    ''' ValidateRequestedCode does not reset these two. They start False because ASP.NET builds a
    ''' new page object for each request.
    ''' </summary>
    Public boolSecondLeft_Ind As Boolean
    Public boolSecondRight_Ind As Boolean
    Public boolThird_Ind As Boolean
    ''' <summary>
    ''' Set by GetNeighbours. ValidateRequestedCode runs the EAS comparisons only when it is True.
    ''' </summary>
    Public boolHasNeighbours_Ind As Boolean

    ''' <summary>
    ''' Typed dataset whose tables give the column layouts of the summary tables that Page_Load
    ''' clones.
    ''' </summary>
    Public dsValidationReport As New dsReport
    Public dtRequestedCode As DataTable
    Public dtNeighbourSummary As DataTable
    Public dtFirstSummary As DataTable
    Public dtSecondSummaryRight As DataTable
    Public dtSecondSummaryLeft As DataTable
    ''' <summary>
    ''' Holds every row of SpecialNPARCNotice. FindSpecialNPARCNotices clears and refills it on each
    ''' call.
    ''' </summary>
    Public dtSpecialNPARCNotice As New DataTable
    Public dtThirdSummary As DataTable
    ''' <summary>
    ''' Distinct NPAs from xca_cocode. It is refilled on every request but bound to comboNPA only on
    ''' the first load.
    ''' </summary>
    Public dtNPAList As New DataTable
    ''' <summary>
    ''' Rate centers for the selected NPA after NPA substitution. It is cleared before each refill
    ''' because Fill appends to the rows already there.
    ''' </summary>
    Public dtRateCenterList As New DataTable
    ''' <summary>
    ''' Read from application state in Page_Load before any database helper runs. Each helper builds
    ''' its own SqlConnection from it.
    ''' </summary>
    Public strConnectionString As String
    ''' <summary>
    ''' In-memory copy of DRASALIX_EAS, loaded on first use by GetLocals. Its schema
    ''' (RateCenterFrom, NPAFrom, RateCenterTo, NPATo) is cloned for the tables that GetLocals and
    ''' FindMatchingRows build, so rows can be imported between them.
    ''' </summary>
    Public dtDRASALIX_EAS As New DataTable
    Public dtDirectional10D As DataTable
    ''' <summary>
    ''' Raw result of the neighbour query: a single Neighbour column holding distinct NPAs.
    ''' </summary>
    Public dtNeighbours As New DataTable
    ''' <summary>
    ''' drNeighbour, drRequestedPrimary and drNeighbourPrimary serve as For Each control variables
    ''' in ValidateRequestedCode, so while those loops run they hold the current iteration's row.
    ''' CompareLocals reads them to fill the NPA/RC columns of report rows, which ties it to being
    ''' called inside those loops.
    ''' </summary>
    Public drNeighbour As DataRow
    ''' <summary>
    ''' Primary set of the requested rate center. It is computed once per validation and compared
    ''' against every neighbour.
    ''' </summary>
    Public drRequestedPrimarySet() As DataRow
    ''' <summary>
    ''' Primary set of the neighbour being checked. It is replaced for each neighbour that has a
    ''' rate center.
    ''' </summary>
    Public drNeighbourPrimarySet() As DataRow
    Public drRequestedPrimary As DataRow
    Public drNeighbourPrimary As DataRow

    ''' <summary>
    ''' File path that OutputReportToDisk writes to and LaunchReportViewer opens.
    ''' </summary>
    Public strHTMLReportFullPath As String

#Region " Web Form Designer Generated Code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Private designerPlaceholderDeclaration As System.Object

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Runs on every request. The fields start empty on each request, so the summary tables, the
    ''' connection string and the NPA list are rebuilt each time, while the combo boxes are bound
    ''' only on the first load.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A session is accepted only when the AuthToken stored in it equals the session ID. A
        ' missing AuthToken converts to an empty string and fails the check. Response.Redirect
        ' with one argument ends the response, so nothing below runs for a rejected request.
        If Not Session.SessionID = CStr(Session("AuthToken")) Then
            Response.Redirect("/RenvoVan/Default.aspx")
        End If
        ' Clone copies columns and constraints but no rows, giving each request empty tables with
        ' the dataset's layouts.
        dtRequestedCode = dsValidationReport.RequestedCode.Clone
        dtNeighbourSummary = dsValidationReport.NeighbourSummary.Clone
        dtFirstSummary = dsValidationReport.FirstSummary.Clone
        dtSecondSummaryLeft = dsValidationReport.SecondSummaryLeft
        dtSecondSummaryRight = dsValidationReport.SecondSummaryRight.Clone
        dtThirdSummary = dsValidationReport.ThirdSummary.Clone
        strConnectionString = CStr(Application("strConnStr"))
        ' NPAs load before the postback test, so the query runs on every request even though only
        ' the first load binds the result.
        Me.DBGet_NPAs()
        If Me.Page.IsPostBack = False Then
            Try
                Me.comboNPA.DataSource = dtNPAList
                Me.comboNPA.DataValueField = "NPA"
                Me.comboNPA.DataTextField = "NPA"
                Me.comboNPA.DataBind()

                ' Fills the rate-center list for whichever NPA is selected after binding. On a
                ' first load that is the first entry of dtNPAList.
                Me.UpdateRateCenterList()
            Catch ex As Exception
                DisplayError(ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Accepts the NXX only when it is exactly three characters that CInt converts to a value from
    ''' 200 to 999. For example, "613" passes, and "099" converts to 99 and fails. "6a3" makes CInt
    ''' throw, and the empty Catch turns that into False. The length test comes first, so longer
    ''' text such as "2000" is rejected without any conversion.
    ''' </summary>
    Public Function CheckInputValidation() As Boolean
        Dim boolResult As Boolean = False
        Dim strInputValue As String = Me.txtNXX.Text
        ' Check NXX
        If strInputValue.Length = 3 Then
            Try
                Dim intNumValue As Integer
                intNumValue = CInt(strInputValue)
                If intNumValue > 199 And intNumValue < 1000 Then
                    boolResult = True
                End If
            Catch ex As Exception

            End Try
        End If
        Return boolResult
    End Function

    ''' <summary>
    ''' Rebuilds the rate-center list so it matches the newly selected NPA.
    ''' </summary>
    Private Sub comboNPA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboNPA.SelectedIndexChanged
        UpdateRateCenterList()
    End Sub

    ''' <summary>
    ''' Clears the list first because DataAdapter.Fill appends to a table's existing rows. A failed
    ''' query in DBGet_RateCenters returns 1, and that value is ignored here, so the combo ends up
    ''' bound to an empty list.
    ''' </summary>
    Public Sub UpdateRateCenterList()
        Dim strSelectedNPA As String = Me.comboNPA.SelectedValue
        Me.dtRateCenterList.Rows.Clear()
        Me.DBGet_RateCenters(strSelectedNPA)
        Try
            Me.comboRateCenter.DataSource = dtRateCenterList
            Me.comboRateCenter.DataTextField = "RateCenter"
            Me.comboRateCenter.DataValueField = "RateCenter"
            Me.comboRateCenter.DataBind()
        Catch ex As Exception
            DisplayError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fill opens the closed connection itself and closes it again afterwards, so no Open call is
    ''' needed. Returns 0 on success. On failure DisplayError rethrows, so no other value comes
    ''' back.
    ''' </summary>
    Public Function DBGet_NPAs() As Integer
        Dim oConn As New SqlConnection
        Dim oDA As SqlDataAdapter = New SqlDataAdapter()
        oConn.ConnectionString = strConnectionString
        Dim oCmd As New SqlCommand("select distinct NPA from xca_cocode order by NPA", oConn)
        oDA.SelectCommand = oCmd
        Try
            oDA.Fill(dtNPAList)
            Return 0
        Catch sqlEx As Exception
            DisplayError(sqlEx)
        End Try
    End Function

    ''' <summary>
    ''' Loads every special notice without a filter; callers narrow the rows by NPA and rate center
    ''' in memory. It returns and fails the same way as DBGet_NPAs.
    ''' </summary>
    Public Function DBGet_SpecialNPARCNotice() As Integer
        Dim oConn As New SqlConnection
        Dim oDA As SqlDataAdapter = New SqlDataAdapter()
        oConn.ConnectionString = strConnectionString
        Dim oCmd As New SqlCommand("select SpecialNoticeID, NPA, RateCenter, NoticeText from SpecialNPARCNotice", oConn)
        oDA.SelectCommand = oCmd
        Try
            oDA.Fill(dtSpecialNPARCNotice)
            Return 0
        Catch sqlEx As Exception
            DisplayError(sqlEx)
        End Try
    End Function

    ''' <summary>
    ''' Lists the distinct rate centers of the NPA and of any NPAs substituted for it, leaving out
    ''' null, '7 Digit Service' and '-' entries. The IN list arrives from DBGet_Substituted already
    ''' quoted, with apostrophes doubled. Unlike the other loaders, this one returns 1 on a database
    ''' error instead of rethrowing.
    ''' </summary>
    Public Function DBGet_RateCenters(ByVal strNPA As String) As Integer
        Dim strSubNPA As String = DBGet_Substituted(strNPA)
        Dim oConn As New SqlConnection
        Dim oDA As SqlDataAdapter = New SqlDataAdapter()
        oConn.ConnectionString = strConnectionString
        Dim strCommand As String = "select distinct RateCenter from xca_COCode where NPA In (" & strSubNPA & ") and RateCenter is not null and RateCenter <> '7 Digit Service' and RateCenter <> '-' order by RateCenter"
        Dim oCmd As New SqlCommand(strCommand, oConn)
        oDA.SelectCommand = oCmd
        Try
            oDA.Fill(dtRateCenterList)
            Return 0
        Catch sqlEx As Exception
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' Turns an NPA into the quoted, comma-separated list used in an SQL IN clause. When
    ''' EASValidator_NPASubstitution has rows for the NPA, the list holds each SubstitutedNPA, and
    ''' the NPA itself appears only if it is mapped to itself. Otherwise the list holds just the
    ''' NPA. For example, 555 mapped to 555 and 556 gives '555', '556', and an unmapped 555 gives
    ''' '555'.
    ''' </summary>
    Public Function DBGet_Substituted(ByVal NPA As String) As String
        Dim dtTable As New DataTable
        Dim oConn As New SqlConnection
        Dim oDA As SqlDataAdapter = New SqlDataAdapter()
        oConn.ConnectionString = strConnectionString
        Dim strCommand As String = "select RequestedNPA, SubstitutedNPA from EASValidator_NPASubstitution"
        Dim oCmd As New SqlCommand(strCommand, oConn)
        oDA.SelectCommand = oCmd
        Try
            oDA.Fill(dtTable)
        Catch sqlEx As Exception
            DisplayError(sqlEx)
        End Try
        ' The whole substitution table is read and filtered in memory. The NPA is escaped because
        ' it sits inside a quoted literal of the Select filter.
        Dim drs As DataRow() = dtTable.Select("RequestedNPA = '" & HandleApostrophe(NPA) & "'")
        Dim strSubNPA As String = ""
        If drs.GetLength(0) >= 1 Then
            For Each dr As DataRow In drs
                If strSubNPA <> "" Then
                    strSubNPA = strSubNPA & ", "
                End If
                ' Apostrophes are doubled again here because this text goes into SQL text, a
                ' different place from the filter literal above.
                strSubNPA = strSubNPA & "'" & Replace(Convert.ToString(dr("SubstitutedNPA")), "'", "''") & "'"
            Next
        Else
            strSubNPA = "'" & Replace(NPA, "'", "''") & "'"
        End If

        Return strSubNPA
    End Function

    ''' <summary>
    ''' Only a valid NXX starts a run. Every result table is emptied first so the report reflects
    ''' this run alone; dtNeighbours matters most, since Fill appends to it.
    ''' </summary>
    Private Sub btnValidate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnValidate.Click
        If CheckInputValidation() = True Then
            dtRequestedCode.Rows.Clear()
            dtNeighbourSummary.Rows.Clear()
            dtFirstSummary.Rows.Clear()
            dtSecondSummaryLeft.Rows.Clear()
            dtSecondSummaryRight.Rows.Clear()
            dtThirdSummary.Rows.Clear()
            dtNeighbours.Rows.Clear()
            Me.ValidateRequestedCode()
        Else
            ' On invalid input the page renders normally with this message, and no report is
            ' produced.
            StatusPanel.Text = "Error Validating your Input!<br><br>Correct Parameters then Continue"
        End If
    End Sub
    ''' <summary>
    ''' Compares the requested rate center's EAS set with each neighbour's at three depths. Primary
    ''' looks for a destination present in both primary sets. Secondary left looks for a
    ''' destination, reached from one of the requested locals, that is in the neighbour's primary
    ''' set. Secondary right looks for a requested local that one of the neighbour's locals reaches.
    ''' Tertiary looks for a destination reached from both a requested local and a neighbour local.
    ''' Each match adds a row to its summary table through CompareLocals.
    ''' </summary>
    Private Sub ValidateRequestedCode()
        StatusPanel.Text = "Creating Validation Report"
        'Get Selected Info
        strRequestedNPA = comboNPA.SelectedValue
        strRequestedRateCenter = comboRateCenter.SelectedValue
        strRequestedNXX = txtNXX.Text
        boolFirst_Ind = False
        boolSecond_Ind = False
        boolThird_Ind = False
        ' A ten-digit NPA skips all EAS work. The report then carries only the ten-digit note from
        ' ReportOptionalNotes.
        boolTenDigit_Ind = CheckTenDigitNPA(strRequestedNPA)

        ' NewRow gives a detached row with dtRequestedCode's columns. FillRequestedInfoData sets
        ' its values at the end.
        drCurrentRequest = dtRequestedCode.NewRow

        ' Must run before the loop, because it fills dtNeighbourSummary and sets
        ' boolHasNeighbours_Ind. The report lists its rows even when no comparison runs.
        GetNeighbours()
        If boolTenDigit_Ind = False Then
            If boolHasNeighbours_Ind = True Then
                Me.drRequestedPrimarySet = Me.GetLocals(strRequestedNPA, strRequestedRateCenter, EASType.Primary)
                ' For Each assigns each row to the drNeighbour field, which CompareLocals reads
                ' when it writes report rows.
                For Each drNeighbour In dtNeighbourSummary.Rows 'Each Neighbouring NPA

                    'If Neighbour is Local Dir10D Code
                    If CBool(drNeighbour("Directional10D_Ind")) = False AndAlso drNeighbour("RateCenter") IsNot DBNull.Value Then
                        ' Neighbours that need directional ten-digit dialing are skipped here and
                        ' get no EAS rows. So are neighbours whose same NXX has no rate center,
                        ' which come from GetNPADescriptionInfo's blank row.
                        drNeighbourPrimarySet = Me.GetLocals(CStr(drNeighbour("NPA")), CStr(drNeighbour("RateCenter")), EASType.Primary)

                        'Check Primary Diff
                        If CompareLocals(drRequestedPrimarySet, drNeighbourPrimarySet, EASCompareMode.Primary) Then
                            ' Once set, boolFirst_Ind stays True for the rest of the loop.
                            ' Secondary and tertiary checks are then skipped for this neighbour
                            ' and every later one, while primary checks continue.
                            boolFirst_Ind = True
                        End If

                        'Check Secondary Left
                        If boolFirst_Ind = False Then
                            ' drRequestedPrimary is a field, so CompareLocals can read the
                            ' requested local being expanded when it runs in Tertiary mode.
                            For Each drRequestedPrimary In drRequestedPrimarySet
                                'Only process Entry if not in already in First Sub Set
                                If CStr(drRequestedPrimary("NPAFrom")) <> CStr(drRequestedPrimary("NPATo")) OrElse CStr(drRequestedPrimary("RateCenterFrom")) <> CStr(drRequestedPrimary("RateCenterTo")) Then
                                    'Secondary (Primary of Requested)
                                    Dim drRequestedSecondaryPrimarySet() As DataRow = Me.GetLocals(CStr(drRequestedPrimary("NPATo")), CStr(drRequestedPrimary("RateCenterTo")), EASType.Secondary)
                                    ' Secondary sets come from DataTable.Select and are empty
                                    ' arrays when no row exists. An empty set gives no match,
                                    ' because FindMatchingRows then returns Nothing.
                                    If drRequestedSecondaryPrimarySet IsNot Nothing Then

                                        'Check Secondary Diff
                                        If CompareLocals(drRequestedSecondaryPrimarySet, drNeighbourPrimarySet, EASCompareMode.SecondaryLeft) Then
                                            ' Once any left match is found, boolSecond_Ind stops
                                            ' the tertiary search for the remaining requested
                                            ' locals and for later neighbours.
                                            Me.boolSecondLeft_Ind = True
                                            Me.boolSecond_Ind = True
                                        End If

                                        'Check Tertiary
                                        If boolSecond_Ind = False Then
                                            ' Tertiary pairs this requested local's secondary set
                                            ' with the secondary set of each neighbour local, the
                                            ' neighbour's inferred self entry included.
                                            For Each drNeighbourPrimary In drNeighbourPrimarySet 'Each Primary EAS
                                                'Only process Entry if not in already in First Sub Set
                                                If CStr(drRequestedPrimary("NPAFrom")) <> CStr(drRequestedPrimary("NPATo")) OrElse CStr(drRequestedPrimary("RateCenterFrom")) <> CStr(drRequestedPrimary("RateCenterTo")) Then
                                                    'Get Secondary Set of Neighbouring Code
                                                    Dim drNeighbourSecondaryPrimarySet() As DataRow = Me.GetLocals(CStr(drNeighbourPrimary("NPATo")), CStr(drNeighbourPrimary("RateCenterTo")), EASType.Secondary)
                                                    If drNeighbourSecondaryPrimarySet IsNot Nothing Then
                                                        'Check Tertiary Diff
                                                        If CompareLocals(drRequestedSecondaryPrimarySet, drNeighbourSecondaryPrimarySet, EASCompareMode.Tertiary) Then
                                                            ' Like the other result flags, boolThird_Ind is
                                                            ' never cleared during the loop.
                                                            boolThird_Ind = True
                                                        End If
                                                    End If
                                                End If
                                            Next
                                        End If
                                    End If
                                End If
                            Next

                            'check reversed secondary Right
                            For Each drNeighbourPrimary In drNeighbourPrimarySet 'Each Primary EAS
                                'Only process Entry if not in already in First Sub Set
                                If CStr(drNeighbourPrimary("NPAFrom")) <> CStr(drNeighbourPrimary("NPATo")) OrElse CStr(drNeighbourPrimary("RateCenterFrom")) <> CStr(drNeighbourPrimary("RateCenterTo")) Then
                                    'Get Secondary Set of Neighbouring Code
                                    Dim drNeighbourPrimarySecondarySet() As DataRow = Me.GetLocals(CStr(drNeighbourPrimary("NPATo")), CStr(drNeighbourPrimary("RateCenterTo")), EASType.Secondary)
                                    ' Right direction: the requested primary set, self entry
                                    ' included, is matched against what each non-self neighbour
                                    ' local reaches. This runs whenever no primary match exists,
                                    ' even after a left match, so both secondary tables can fill.
                                    ' Example: if the neighbour's local RC-B lists the requested
                                    ' RC-A as a destination, the requested self entry matches and
                                    ' RC-A is recorded as NPA2/RC2.
                                    If drNeighbourPrimarySecondarySet IsNot Nothing Then
                                        'Check Secondary Diff
                                        If CompareLocals(drRequestedPrimarySet, drNeighbourPrimarySecondarySet, EASCompareMode.SecondaryRight) Then
                                            Me.boolSecondRight_Ind = True
                                            Me.boolSecond_Ind = True
                                        End If
                                    End If
                                End If
                            Next
                        End If


                    End If
                Next
            End If
        End If
        ' Runs for every outcome, the ten-digit and no-comparison cases included.
        FillRequestedInfoData()

        ' The report is the whole response. Response.End stops the page before its own markup
        ' renders, so the StatusPanel text set earlier is never shown.
        Response.Write(BuildValidationReport())
        Response.Flush()
        Response.End()

    End Sub

    ''' <summary>
    ''' Process.Start opens the file with its associated program on the machine running this code.
    ''' </summary>
    Public Sub LaunchReportViewer()
        Try
            Process.Start(strHTMLReportFullPath)
            StatusPanel.Text = "Ready"
        Catch ex As Exception
            DisplayError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes any existing file first, because FileMode.CreateNew throws when the file already
    ''' exists. Closing the writer also closes the underlying stream and flushes the text.
    ''' </summary>
    Public Sub OutputReportToDisk(ByVal strReportContents As String)
        Try
            If System.IO.File.Exists(strHTMLReportFullPath) = True Then
                System.IO.File.Delete(strHTMLReportFullPath)
            End If
            Dim FS As New System.IO.FileStream(strHTMLReportFullPath, IO.FileMode.CreateNew, IO.FileAccess.Write)
            Dim SW As New System.IO.StreamWriter(FS)
            SW.Write(strReportContents)
            SW.Close()
        Catch ex As Exception
            DisplayError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the report as one HTML string in display order: header, requested row, neighbour
    ''' table, notes, the single EAS issue section, and footer. The builder starts as Nothing, which
    ''' VB's &amp;= treats as an empty string.
    ''' </summary>
    Public Function BuildValidationReport() As String
        Dim strReportBuilder As String
        strReportBuilder &= ReportAddReportHeader()
        ' A requested NPA with no row for this NXX gets a blank row; see GetNPADescriptionInfo.
        strReportBuilder &= ReportAddNPADescriptionRow(Me.GetNPADescriptionInfo(strRequestedNPA))
        ' The neighbour header begins by closing the requested-code table opened in
        ' ReportAddReportHeader, so these calls must stay in this order.
        strReportBuilder &= ReportAddNeighborCodeTableHeader()

        ' Rows appear in neighbour NPA order, as returned by the ORDER BY in GetNeighbours.
        For Each drNeighbourRow As DataRow In dtNeighbourSummary.Rows
            strReportBuilder &= ReportAddNPADescriptionRow(drNeighbourRow)
        Next

        ' Closes the neighbour table opened in ReportAddNeighborCodeTableHeader.
        strReportBuilder &= "</table>" & vbCrLf
        strReportBuilder &= ReportOptionalNotes()
        strReportBuilder &= ReportOptionalEASIssues()
        strReportBuilder &= "<br><hr style=""width: 50%; height: 2px; font-family: arial;""><center><small>" & vbCrLf & _
"<strong style=""font-family: arial;"">Canadian Numbering Administrator (Dallevan Canada)" & vbCrLf & _
"</strong></small></small></center><hr style=""width: 50%; height: 2px; " & vbCrLf & _
"font-family: arial;""></div></body></html>"

        Return strReportBuilder
    End Function


    ''' <summary>
    ''' Numbers notes from 1 in three groups: special notices for the requested NPA and rate center,
    ''' the ten-digit note, and one note per neighbour that needs directional ten-digit dialing.
    ''' When nothing is added, intNote stays 1 and the method returns an empty string, so no heading
    ''' appears. Example: one notice and two directional neighbours give notes 1) to 3), and intNote
    ''' ends at 4.
    ''' </summary>
    Public Function ReportOptionalNotes() As String
        Dim intNote As Integer = 1
        Dim strOptionalNotes As String = "<br></span></big><big><span style=""font-weight: bold;""><small>Validation Notes<br>" & vbCrLf & _
"</small></span></big><table border=""0"" cellpadding=""3"" cellspacing=""3"" width=""80%""><tbody><tr>"
        ' ExistsNPARCNotices runs the same lookup as the next line, so the notice table is read
        ' twice when notices exist.
        If ExistsNPARCNotices(strRequestedNPA, strRequestedRateCenter) Then
            Dim dtSpecialNoticesFound As DataTable = FindSpecialNPARCNotices(strRequestedNPA, strRequestedRateCenter)
            Dim strNoticeText As String
            'each NPA 10D Code
            For Each drNPARCNoticeRow As DataRow In dtSpecialNoticesFound.Rows
                strNoticeText = drNPARCNoticeRow("NoticeText")
                strOptionalNotes &= "<tr><td valign=""top""><small><strong>" & intNote & ") Special Notice for " & strRequestedNPA & " " & strRequestedRateCenter & " - " & strNoticeText & "</strong></small></td></tr>"
                intNote += 1
            Next
        End If
        If boolTenDigit_Ind = True Then
            strOptionalNotes &= "<tr><td valign=""top""><small><strong>" & intNote & ")</strong> The requested code of " & strRequestedNXX & " resides within the 10-digit dialing NPA of " & strRequestedNPA & ".  No EAS checks were performed.</small></td></tr>"
            intNote += 1
        End If
        Dim drNeighbourRow As DataRow
        For Each drNeighbourRow In dtNeighbourSummary.Rows
            ' These are the neighbours ValidateRequestedCode skipped for directional dialing, so
            ' each of them gets a note here.
            If CBool(drNeighbourRow("Directional10D_Ind")) = True Then
                strOptionalNotes &= "<tr><td valign=""top""><small><strong>" & intNote & ")</strong> The neighbouring NPA of " & CStr(drNeighbourRow("NPA")) & " requires directional 10-digit dialing from the requested NPA of " & strRequestedNPA & ".  No EAS checks were performed for that neighbouring code.</small></td></tr>"
                intNote += 1
            End If
        Next
        strOptionalNotes &= "</tbody></table>"
        If intNote > 1 Then
            Return strOptionalNotes
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Emits only one section, chosen by priority: primary, then secondary, then tertiary. Rows
    ''' gathered at a lower level are left out once a higher flag is set, for example secondary rows
    ''' from neighbours checked before a later primary match.
    ''' </summary>
    Public Function ReportOptionalEASIssues() As String
        If boolFirst_Ind = True Then
            Return ReportPrimaryEASIssue()
        ElseIf boolSecond_Ind = True Then
            Return ReportSecondaryEASIssue()
        ElseIf boolThird_Ind = True Then
            Return ReportTertiaryEASIssue()
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Emits a heading table with Requested and In Service labels, then one numbered block per
    ''' dtFirstSummary row. Each block shows the requested rate center (NPA1/RC1) on the left and
    ''' the neighbour (NPA3/RC3) on the right. The shared local (NPA2/RC2) appears in red under
    ''' both, joined by the match arrow.
    ''' </summary>
    Public Function ReportPrimaryEASIssue() As String
        Dim intEASNo As Integer = 1
        Dim strPrimaryEAS As String = "<big><span style=""font-weight: bold;""><br><small>Primary EAS Issues Detected" & vbCrLf & _
"</small></span></big></div><div align=""center""><center><table style=""margin-left: " & vbCrLf & _
"auto; margin-right: auto; text-align: left; width: 75%; height: 27px; font-family: " & vbCrLf & _
"arial;"" border=""0"" cellpadding=""0"" cellspacing=""0""><tbody><tr><td style=""height: " & vbCrLf & _
"20px; font-weight: bold; width: 33%; text-align: center; vertical-align: middle;"">" & vbCrLf & _
"<small><span style=""text-decoration: underline;"">Requested</span><br></small></td>" & vbCrLf & _
"<td style=""width: 33%; text-align: center; vertical-align: middle;"">" & vbCrLf & _
"<br></td><td style=""height: 20px; font-weight: bold; " & vbCrLf & _
"width: 33%; text-align: center; vertical-align: middle;""><small><span style=""" & vbCrLf & _
"text-decoration: underline;"">In Service</span><br></small></td>" & vbCrLf & _
"</tr></tbody></table></center></div>"

        Dim drEntry As DataRow
        ' Each CStr needs a non-null value. CompareLocals fills all six columns, and RC3 comes
        ' from a neighbour row whose rate center was already checked for DBNull.
        For Each drEntry In dtFirstSummary.Rows
            strPrimaryEAS &= "<hr style=""width: 80%; height: 2px; font-family: " & vbCrLf & _
"arial;""><div align=""center""><center><table style=""margin-left: auto; margin-right: " & vbCrLf & _
"auto; text-align: left; height: 84px; width: 85%; font-family: arial;"" border=""0"" " & vbCrLf & _
"cellpadding=""0"" cellspacing=""0""><tbody>" & vbCrLf & _
"<tr><td style=""vertical-align: bottom; height: 10px;""><small><small>" & vbCrLf & _
"<span style=""font-weight: bold;"">" & vbCrLf & intEASNo & ")</span></small></small></td><td style=""vertical-align: bottom; text-align: " & vbCrLf & _
"center; height: 10px;""><br></td><td style=""vertical-align: bottom; height: " & vbCrLf & _
"10px;""><br></td></tr><tr><td style=""font-weight: bold; text-align: right; " & vbCrLf & _
"width: 300px; vertical-align: middle; height: 15px;""><small><small>" & vbCrLf & _
CStr(drEntry.Item("NPA1")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC1")) & "</small></small></td><td style=""width: 200px; vertical-align: middle; " & vbCrLf & _
"text-align: center; height: 15px;""><small><br></small></td><td style=""text-align: " & vbCrLf & _
"left; width: 300px; font-weight: bold; vertical-align: middle; height: 15px;""><small><small>" & vbCrLf & _
CStr(drEntry.Item("NPA3")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC3")) & "</small></small></td></tr><tr><td style=""text-align: right; width: 300px; vertical-align: " & vbCrLf & _
"middle; height: 15px;""><small><img alt="""" src=""./RptImages/RqstdLocalArrow.png"" " & vbCrLf & _
"style=""width: 80px; height: 20px;""><br></small></td><td style=""width: 200px; vertical-align: " & vbCrLf & _
"middle; text-align: center; height: 15px;""><small><br></small></td><td style=""text-align: " & vbCrLf & _
"left; width: 300px; vertical-align: middle; height: 15px;""><small><img alt="""" " & vbCrLf & _
"src=""./RptImages/InSvcLocalArrow.png"" style=""width: 80px; height: 20px;""><br></small></td>" & vbCrLf & _
"</tr><tr><td style=""text-align: right; font-weight: bold; vertical-align: middle; height: 15px; " & vbCrLf & _
"color: rgb(204, 0, 0);""><small><small>" & vbCrLf & _
CStr(drEntry.Item("NPA2")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC2")) & "</small></small></td><td style=""vertical-align: middle; text-align: center; height: 15px;"">" & vbCrLf & _
"<small><img alt="""" src=""./RptImages/LevelMatchArrow.png"" style=""width: 180px; height: 14px;"">" & vbCrLf & _
"<br></small></td><td style=""font-weight: bold; color: rgb(204, 0, 0); vertical-align: middle; " & vbCrLf & _
"height: 15px;""><small><small style=""font-weight: bold;"">" & vbCrLf & _
CStr(drEntry.Item("NPA2")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC2")) & "</small></small></td></tr></tbody></table></center></div>"
            intEASNo += 1
        Next
        Return strPrimaryEAS
    End Function

    ''' <summary>
    ''' Left and right rows share one counter, so the right-hand blocks continue the numbering; two
    ''' left rows and one right row are numbered 1) to 3). Both kinds of block place the requested
    ''' rate center (NPA1/RC1) top left and the neighbour (NPA4/RC4) top right.
    ''' </summary>
    Public Function ReportSecondaryEASIssue() As String
        Dim intEASNo As Integer = 1
        Dim strSecondaryEAS As String = "<big><span style=""font-weight: bold;""><br><small>Secondary EAS Issues Detected" & vbCrLf & _
"</small></span></big></div><div align=""center""><center><table style=""margin-left: " & vbCrLf & _
"auto; margin-right: auto; text-align: left; width: 75%; height: 27px; font-family: " & vbCrLf & _
"arial;"" border=""0"" cellpadding=""0"" cellspacing=""0""><tbody><tr><td style=""height: " & vbCrLf & _
"20px; font-weight: bold; width: 33%; text-align: center; vertical-align: middle;"">" & vbCrLf & _
"<small><span style=""text-decoration: underline;"">Requested</span><br></small></td>" & vbCrLf & _
"<td style=""width: 33%; text-align: center; vertical-align: middle;"">" & vbCrLf & _
"<br></td><td style=""height: 20px; font-weight: bold; " & vbCrLf & _
"width: 33%; text-align: center; vertical-align: middle;""><small><span style=""" & vbCrLf & _
"text-decoration: underline;"">In Service</span><br></small></td>" & vbCrLf & _
"</tr></tbody></table></center></div>"

        'Each Left Hand Tuple
        Dim drEntry As DataRow
        ' Left block: NPA2/RC2, a local of the requested rate center, sits under the requested
        ' side with a right arrow to NPA3/RC3 in red. A further row repeats NPA3/RC3 on the left
        ' with a left arrow.
        For Each drEntry In dtSecondSummaryLeft.Rows
            strSecondaryEAS &= "<hr style=""width: 80%; height: 2px; font-family: arial;""><div align=""center""><center><table " & vbCrLf & _
"style=""margin-left: auto; margin-right: auto; text-align: left; height: 84px; width: 85%; " & vbCrLf & _
"font-family: arial;"" border=""0"" cellpadding=""0"" cellspacing=""0""><tbody><tr><td " & vbCrLf & _
"style=""vertical-align: bottom; height: 10px;""><small><small><span style=""font-weight: bold;"">" & vbCrLf & _
intEASNo & ")</span></small></small></td><td style=""vertical-align: bottom; text-align: center; height: " & vbCrLf & _
"10px;""><br></td><td style=""vertical-align: bottom; height: 10px;""><br></td></tr><tr><td " & vbCrLf & _
"style=""font-weight: bold; text-align: right; width: 300px; vertical-align: middle; height: 15px;""><small><small>" & vbCrLf & _
CStr(drEntry.Item("NPA1")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC1")) & "</small></small></td><td style=""width: 200px; vertical-align: middle; text-align: center; " & vbCrLf & _
"height: 15px;""><small><br></small></td><td style=""text-align: left; width: 300px; font-weight: " & vbCrLf & _
"bold; vertical-align: middle; height: 15px;""><small><small>" & vbCrLf & _
CStr(drEntry.Item("NPA4")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC4")) & "</small></small></td></tr><tr><td style=""text-align: right; width: 300px; vertical-align: middle; " & vbCrLf & _
"height: 15px;""><small><img alt="""" src=""./RptImages/RqstdLocalArrow.png"" style=""width: 80px; " & vbCrLf & _
"height: 20px;""><br></small></td><td style=""width: 200px; vertical-align: middle; text-align: " & vbCrLf & _
"center; height: 15px;""><small><br></small></td><td style=""text-align: left; width: 300px; " & vbCrLf & _
"vertical-align: middle; height: 15px;""><small><img alt="""" src=""./RptImages/InSvcLocalArrow.png"" " & vbCrLf & _
"style=""width: 80px; height: 20px;""><br></small></td></tr><tr><td style=""text-align: right; width: 300px; " & vbCrLf & _
"font-weight: bold; vertical-align: middle; height: 15px;""><small><small>" & vbCrLf & _
CStr(drEntry.Item("NPA2")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC2")) & "</small></small></td><td style=""vertical-align: middle; width: 200px; text-align: center; height: 15px;"">" & vbCrLf & _
"<small><img alt="""" src=""./RptImages/RightArrow.PNG"" style=""width: 180px; height: 14px;""><br>" & vbCrLf & _
"</small></td><td style=""font-weight: bold; color: rgb(204, 0, 0); width: 300px; vertical-align: middle; height: " & vbCrLf & _
"15px;""><small><small style=""font-weight: bold;"">" & vbCrLf & _
CStr(drEntry.Item("NPA3")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC3")) & "</small></small></td></tr><tr><td style=""text-align: right; white-space: nowrap; height: 15px; " & vbCrLf & _
"vertical-align: middle;""><small><img alt="""" src=""./RptImages/RqstdLocalArrow.png"" style=""width: " & vbCrLf & _
"80px; height: 20px;""></small></td><td style=""white-space: nowrap; width: 300px; text-align: center; height: 15px; " & vbCrLf & _
"vertical-align: middle;""><small><br></small></td><td style=""white-space: nowrap; width: 200px; height: 15px; " & vbCrLf & _
"vertical-align: middle;""><br></td></tr><tr><td style=""color: rgb(204, 0, 0); text-align: right; " & vbCrLf & _
"width: 300px; vertical-align: middle; height: 15px;""><small><small style=""font-weight: bold;"">" & vbCrLf & _
CStr(drEntry.Item("NPA3")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC3")) & "</small></small></td><td style=""width: 200px; vertical-align: middle; " & vbCrLf & _
"text-align: center; height: 15px;""><small><img alt="""" src=""./RptImages/LeftArrow.png"" style=""width: " & vbCrLf & _
"180px; height: 14px;""><br></small></td><td style=""text-align: left; width: " & vbCrLf & _
"300px; vertical-align: middle; height: 15px;""><small><br></small></td></tr></tbody></table></center></div>"
            intEASNo += 1
        Next

        'Each Right Hand Triple
        For Each drEntry In dtSecondSummaryRight.Rows
            ' Right block: NPA2/RC2, the matched requested local, appears in red on the left with
            ' a left arrow toward the neighbour's local NPA3/RC3. A last row repeats NPA2/RC2 in
            ' red on the right, after a right arrow.
            strSecondaryEAS &= "<hr style=""width: 80%; height: 2px; font-family: arial;""><div align=""center""><center>" & vbCrLf & _
"<table style=""margin-left: auto; margin-right: auto; text-align: left; height: 84px; " & vbCrLf & _
"width: 85%; font-family: arial;"" border=""0"" cellpadding=""0"" cellspacing=""0"">" & vbCrLf & _
"<tbody><tr><td style=""vertical-align: bottom; height: 10px;""><small><small><span " & vbCrLf & _
"style=""font-weight: bold;"">" & vbCrLf & _
intEASNo & ")</span></small></small></td><td style=""vertical-align: bottom; text-align: center; " & vbCrLf & _
"height: 10px;""><br></td><td style=""vertical-align: bottom; height: 10px;""><br></td>" & vbCrLf & _
"</tr><tr><td style=""font-weight: bold; text-align: right; width: 300px; vertical-align: " & vbCrLf & _
"middle; height: 15px;""><small><small>" & vbCrLf & _
CStr(drEntry.Item("NPA1")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC1")) & "</small></small></td><td style=""width: 200px; vertical-align: middle; text-align: " & vbCrLf & _
"center; height: 15px;""><small><br></small></td><td style=""text-align: left; width: " & vbCrLf & _
"300px; font-weight: bold; vertical-align: middle; height: 15px;""><small><small>" & vbCrLf & _
CStr(drEntry.Item("NPA4")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC4")) & "</small></small></td></tr><tr><td style=""text-align: right; width: 300px; " & vbCrLf & _
"vertical-align: middle; height: 15px;""><small><img alt="""" src=""./RptImages/RqstdLocalArrow.png"" " & vbCrLf & _
"style=""width: 80px; height: 20px;""><br></small></td><td style=""width: 200px; vertical-align: " & vbCrLf & _
"middle; text-align: center; height: 15px;""><small><br></small></td><td style=""text-align: " & vbCrLf & _
"left; width: 300px; vertical-align: middle; height: 15px;""><small><img alt="""" " & vbCrLf & _
"src=""./RptImages/InSvcLocalArrow.png"" style=""width: 80px; height: 20px;""><br></small></td>" & vbCrLf & _
"</tr><tr><td style=""text-align: right; width: 300px; font-weight: bold; vertical-align: middle; height: 15px; " & vbCrLf & _
"color: rgb(204, 0, 0);""><small><small>" & vbCrLf & _
CStr(drEntry.Item("NPA2")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC2")) & "</small></small></td><td style=""vertical-align: middle; width: 200px; text-align: center; height: 15px;"">" & vbCrLf & _
"<small><img alt="""" src=""./RptImages/LeftArrow.png"" style=""width: 180px; height: 14px;"">" & vbCrLf & _
"<br></small></td><td style=""font-weight: bold; width: 300px; vertical-align: middle; height: 15px; " & vbCrLf & _
"""><small><small style=""font-weight: bold;"">" & vbCrLf & _
CStr(drEntry.Item("NPA3")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC3")) & "</small></small></td></tr><tr><td style=""text-align: right; width: 300px; white-space: nowrap; vertical-align: " & vbCrLf & _
"middle; height: 15px;""><small><br></small></td><td style=""white-space: nowrap; width: 200px; vertical-align: " & vbCrLf & _
"middle; text-align: center; height: 15px;""><small><br></small></td><td style=""white-space: " & vbCrLf & _
"nowrap; vertical-align: middle; height: 15px;""><small><img alt="""" src=""./RptImages/InSvcLocalArrow.png"" " & vbCrLf & _
"style=""width: 80px; height: 20px;""></small></td></tr><tr><td style=""color: rgb(255, 0, 0); " & vbCrLf & _
"text-align: right; width: 300px; vertical-align: middle; height: 15px;""><small><small style=""font-weight: " & vbCrLf & _
"bold;""><br></small></small></td><td style=""width: 200px; vertical-align: " & vbCrLf & _
"middle; text-align: center; height: 15px;""><small><img alt="""" src=""./RptImages/RightArrow.PNG"" " & vbCrLf & _
"style=""width: 180px; height: 14px;""><br></small></td><td style=""color: rgb(204, 0, 0); " & vbCrLf & _
"text-align: left; width: 300px; vertical-align: middle; height: 15px;""><small><small style=""font-weight: bold;"">" & vbCrLf & _
CStr(drEntry.Item("NPA2")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC2")) & "</small></small></td></tr></tbody></table></center></div>"
            intEASNo += 1
        Next
        Return strSecondaryEAS
    End Function

    ''' <summary>
    ''' One numbered block per dtThirdSummary row. The requested NPA1/RC1 and the neighbour NPA5/RC5
    ''' sit on top, with their locals NPA2/RC2 and NPA4/RC4 below. NPA3/RC3, the destination both
    ''' locals reach, is shown in red on both sides.
    ''' </summary>
    Public Function ReportTertiaryEASIssue() As String
        Dim intEASNo As Integer = 1
        Dim strTertiaryEAS As String = "<big><span style=""font-weight: bold;""><br><small>Tertiary EAS Issues Detected" & vbCrLf & _
"</small></span></big></div><div align=""center""><center><table style=""margin-left: " & vbCrLf & _
"auto; margin-right: auto; text-align: left; width: 75%; height: 27px; font-family: " & vbCrLf & _
"arial;"" border=""0"" cellpadding=""0"" cellspacing=""0""><tbody><tr><td style=""height: " & vbCrLf & _
"20px; font-weight: bold; width: 33%; text-align: center; vertical-align: middle;"">" & vbCrLf & _
"<small><span style=""text-decoration: underline;"">Requested</span><br></small></td>" & vbCrLf & _
"<td style=""width: 33%; text-align: center; vertical-align: middle;"">" & vbCrLf & _
"<br></td><td style=""height: 20px; font-weight: bold; " & vbCrLf & _
"width: 33%; text-align: center; vertical-align: middle;""><small><span style=""" & vbCrLf & _
"text-decoration: underline;"">In Service</span><br></small></td>" & vbCrLf & _
"</tr></tbody></table></center></div>"

        Dim drEntry As DataRow
        For Each drEntry In dtThirdSummary.Rows
            strTertiaryEAS &= "<hr style=""width: 80%; height: 2px; font-family: arial;""><div align=""center""><center>" & vbCrLf & _
"<table style=""margin-left: auto; margin-right: auto; text-align: left; height: 84px; width: " & vbCrLf & _
"85%; font-family: arial;"" border=""0"" cellpadding=""0"" cellspacing=""0""><tbody><tr><td " & vbCrLf & _
"style=""vertical-align: bottom; height: 15px;""><small><small><span style=""font-weight: " & vbCrLf & _
"bold;"">" & vbCrLf & _
intEASNo & ")</span></small></small></td><td style=""vertical-align: bottom; text-align: " & vbCrLf & _
"center; height: 15px;""><br></td><td style=""vertical-align: bottom; height: 15px;""><br>" & vbCrLf & _
"</td></tr><tr><td style=""font-weight: bold; text-align: right; width: 300px; vertical-align: " & vbCrLf & _
"middle; height: 15px;""><small><small>" & vbCrLf & _
CStr(drEntry.Item("NPA1")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC1")) & "</small></small></td><td style=""width: 200px; vertical-align: middle; text-align: center; " & vbCrLf & _
"height: 15px;""><small><br></small></td><td style=""text-align: left; width: 300px; font-weight: " & vbCrLf & _
"bold; vertical-align: middle; height: 15px;""><small><small>" & vbCrLf & _
CStr(drEntry.Item("NPA5")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC5")) & "</small></small></td></tr><tr><td style=""text-align: right; width: 300px; vertical-align: " & vbCrLf & _
"middle; height: 15px;""><small><img alt="""" src=""./RptImages/RqstdLocalArrow.png"" " & vbCrLf & _
"style=""width: 80px; height: 20px;""><br></small></td><td style=""width: 200px; vertical-align: " & vbCrLf & _
"middle; text-align: center; height: 15px;""><small><br></small></td><td style=""text-align: " & vbCrLf & _
"left; width: 300px; vertical-align: middle; height: 15px;""><small><img alt="""" " & vbCrLf & _
"src=""./RptImages/InSvcLocalArrow.png"" style=""width: 80px; height: 20px;""><br></small></td>" & vbCrLf & _
"</tr><tr><td style=""text-align: right; width: 300px; font-weight: bold; vertical-align: middle; height: " & vbCrLf & _
"15px;""><small><small>" & vbCrLf & _
CStr(drEntry.Item("NPA2")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC2")) & "</small></small></td><td style=""vertical-align: middle; width: 200px; text-align: center; height: 15px;"">" & vbCrLf & _
"<small><br></small></td><td style=""font-weight: bold; width: 300px; vertical-align: middle; color: rgb(0, 0, 0); " & vbCrLf & _
"height: 15px;""><small><small>" & vbCrLf & _
CStr(drEntry.Item("NPA4")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC4")) & "</small></small></td></tr><tr><td style=""width: 300px; text-align: right; white-space: nowrap; vertical-align: " & vbCrLf & _
"middle; height: 15px;""><small><img alt="""" src=""./RptImages/RqstdLocalArrow.png"" style=""width: " & vbCrLf & _
"80px; height: 20px;""></small></td><td style=""white-space: nowrap; width: 200px; vertical-align: middle; " & vbCrLf & _
"text-align: center; height: 15px;""><small><br></small></td><td style=""white-space: nowrap; width: 300px; " & vbCrLf & _
"vertical-align: middle; height: 15px;""><small><img alt="""" src=""./RptImages/InSvcLocalArrow.png"" " & vbCrLf & _
"style=""width: 80px; height: 20px;""></small></td></tr><tr><td style=""color: rgb(204, 0, 0); " & vbCrLf & _
"text-align: right; width: 300px; vertical-align: middle; font-weight: bold; height: 15px;""><small>" & vbCrLf & _
"<small style=""font-weight: bold;"">" & vbCrLf & _
CStr(drEntry.Item("NPA3")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC3")) & "</small></small></td><td style=""color: rgb(204, 0, 0); width: 200px; vertical-align: middle; " & vbCrLf & _
"text-align: center; height: 15px;""><small><img alt="""" src=""./RptImages/LevelMatchArrow.png"" " & vbCrLf & _
"style=""width: 180px; height: 14px;""><br></small></td><td style=""color: rgb(204, 0, 0); " & vbCrLf & _
"text-align: left; width: 300px; vertical-align: middle; height: 15px;""><small><small " & vbCrLf & _
"style=""font-weight: bold;"">" & vbCrLf & _
CStr(drEntry.Item("NPA3")) & "&nbsp; " & vbCrLf & _
CStr(drEntry.Item("RC3")) & "</small></small></td></tr></tbody></table></center></div>"
            intEASNo += 1
        Next
        Return strTertiaryEAS
    End Function

    ''' <summary>
    ''' Writes one seven-column table row in the column order of the headers from
    ''' ReportAddReportHeader and ReportAddNeighborCodeTableHeader. RateCenter is the only field
    ''' checked for DBNull: GetNPADescriptionInfo maps the other fields through isnull, and its
    ''' blank row uses empty strings. When the rate center is missing, an empty cell is written.
    ''' </summary>
    Public Function ReportAddNPADescriptionRow(ByVal drRow As DataRow) As String
        Dim strRow As String = "<tr><td width=""29"" height=""20""><small>" & vbCrLf & _
CStr(drRow.Item("NPA")) & "<br></small></td><td width=""29"" height=""20""><small>" & vbCrLf & _
CStr(drRow.Item("NXX")) & "<br></small></td><td width=""64"" height=""20""><small>" & vbCrLf & _
CStr(drRow.Item("Status")) & "<br></small></td><td height=""20""><small>" & vbCrLf & _
CStr(drRow.Item("Company")) & "<br></small></td><td width=""32"" height=""20""><small>" & vbCrLf & _
CStr(drRow.Item("OCN")) & "<br></small></td><td width=""94"" height=""20""><small>" & vbCrLf
        If Not drRow.Item("RateCenter") Is DBNull.Value Then
            strRow &= CStr(drRow.Item("RateCenter"))
        End If
        strRow &= "<br></small></td><td width=""111"" height=""20""><small>" & vbCrLf & _
CStr(drRow.Item("PublicRemarks")) & "<br></small></td></tr>"
        Return strRow
    End Function

    ''' <summary>
    ''' Opens with closing tags for the requested-code table, then starts a new bordered table whose
    ''' columns match ReportAddNPADescriptionRow. The builder starts as Nothing, which &amp;= treats
    ''' as empty.
    ''' </summary>
    Public Function ReportAddNeighborCodeTableHeader() As String
        Dim strNeighbouringCodeTableHeader As String
        strNeighbouringCodeTableHeader &= "</table></span><br><span style=""font-weight: bold;""><big>" & vbCrLf & _
"<small>Neighbouring Codes</small></span></big><br><table border=""1"" cellpadding=""2"" cellspacing=""2"" width=""100%"">" & vbCrLf & _
"<tr><td width=""29"" height=""20""><small><b>NPA<br></b></small></td><td width=""29"" height=""20"">" & vbCrLf & _
"<small><b>NXX<br></b></small></td><td width=""64"" height=""20""><small><b>Status<br></b></small></td>" & vbCrLf & _
"<td width=""225"" height=""20""><small><b>Company<br></b></small></td><td width=""32"" height=""20"">" & vbCrLf & _
"<small><b>OCN<br></b></small></td><td width=""94"" height=""20""><small><b>Rate Center<br></b>" & vbCrLf & _
"</small></td><td width=""111"" height=""20""><small><b>Public Remarks<br></b></small></td>" & vbCrLf & _
"</tr>"
        Return strNeighbouringCodeTableHeader
    End Function

    ''' <summary>
    ''' Starts the HTML document and opens the requested-code table, leaving it open for the
    ''' requested row. The timestamp comes from the server clock when the report is built. The NPA,
    ''' NXX and rate center shown are the values copied in ValidateRequestedCode.
    ''' </summary>
    Function ReportAddReportHeader() As String
        Dim strHeader As String = "<!DOCTYPE html PUBLIC ""-//W3C//DTD HTML 4.01 Transitional//EN""><html><head>" & vbCrLf & _
"<meta content=""text/html; charset=us-ascii"" http-equiv=""content-type"">" & vbCrLf & _
"<title>CNA Validation Report</title></head><body>" & vbCrLf & _
"<div style=""text-align: center; font-family: arial"">" & vbCrLf & _
"<big><big><span style=""font-weight: bold;""><b>" & vbCrLf & _
"<small>CNA - Requested Code Validation Report</small></b></span></big></big><br>" & vbCrLf & _
"<span style=""font-weight: bold;""><b><small>" & vbCrLf & _
Format(Now, "MMMM dd, yyyy - HH:mm") & "<br><br>NPA:&nbsp;&nbsp;" & strRequestedNPA & "<br>NXX:&nbsp;&nbsp;" & strRequestedNXX & "<br>Rate Center:&nbsp;&nbsp;" & strRequestedRateCenter & "<br></small></b></span>" & vbCrLf & _
"<br><span style=""font-weight: bold;""><big>" & vbCrLf & _
"<small>Requested Code</small></span></big><br><table border=""1"" cellpadding=""2"" cellspacing=""2"" width=""100%"">" & vbCrLf & _
"<tr><td width=""29"" height=""20""><small><b>NPA<br></b></small></td><td width=""29"" height=""20"">" & vbCrLf & _
"<small><b>NXX<br></b></small></td><td width=""64"" height=""20""><small><b>Status<br></b></small></td>" & vbCrLf & _
"<td width=""225"" height=""20""><small><b>Company<br></b></small></td><td width=""32"" height=""20"">" & vbCrLf & _
"<small><b>OCN<br></b></small></td><td width=""94"" height=""20""><small><b>Rate Center<br></b>" & vbCrLf & _
"</small></td><td width=""111"" height=""20""><small><b>Public Remarks<br></b></small></td>" & vbCrLf & _
"</tr>"
        Return strHeader
    End Function

    ''' <summary>
    ''' Returns True when FindMatchingRows finds at least one left row whose destination also
    ''' appears on the right. It then adds one summary row per matched row to the table the mode
    ''' selects. Every mode sets NPA1/RC1 to the requested values. The other columns mix the matched
    ''' row with the current drNeighbour, drNeighbourPrimary and drRequestedPrimary fields, so a
    ''' left row matched twice yields two identical report rows.
    ''' </summary>
    Public Function CompareLocals(ByVal drRequestedLocals() As DataRow, ByVal drNeighbourLocals() As DataRow, ByVal CurrentCompareMode As EASCompareMode) As Boolean
        Dim boolResult As Boolean = False
        Dim drMatchedSet() As DataRow = FindMatchingRows(drRequestedLocals, drNeighbourLocals)

        If Not drMatchedSet Is Nothing Then
            boolResult = True
            Dim dr As DataRow
            Dim drReportEntry As DataRow
            For Each dr In drMatchedSet
                Select Case CurrentCompareMode
                    Case EASCompareMode.Primary
                        drReportEntry = dtFirstSummary.NewRow
                        drReportEntry("NPA1") = strRequestedNPA
                        drReportEntry("RC1") = strRequestedRateCenter
                        ' In Primary mode the matched row's destination is the shared local.
                        ' Example: requested RC-A lists RC-C, and neighbour RC-B lists RC-C too.
                        ' The row RC-A to RC-C matches, and the entry reads RC-A, RC-C, RC-B.
                        drReportEntry("NPA2") = dr("NPATo")
                        drReportEntry("RC2") = dr("RateCenterTo")
                        drReportEntry("NPA3") = drNeighbour("NPA")
                        drReportEntry("RC3") = drNeighbour("RateCenter")
                        dtFirstSummary.Rows.Add(drReportEntry)
                    Case EASCompareMode.SecondaryLeft
                        drReportEntry = dtSecondSummaryLeft.NewRow
                        drReportEntry("NPA1") = strRequestedNPA
                        drReportEntry("RC1") = strRequestedRateCenter
                        ' SecondaryLeft rows come from a requested local's secondary set. From is
                        ' that local, and To is the destination the neighbour also reaches.
                        drReportEntry("NPA2") = dr("NPAFrom")
                        drReportEntry("RC2") = dr("RateCenterFrom")
                        drReportEntry("NPA3") = dr("NPATo")
                        drReportEntry("RC3") = dr("RateCenterTo")
                        drReportEntry("NPA4") = drNeighbour("NPA")
                        drReportEntry("RC4") = drNeighbour("RateCenter")
                        dtSecondSummaryLeft.Rows.Add(drReportEntry)
                    Case EASCompareMode.SecondaryRight
                        drReportEntry = dtSecondSummaryRight.NewRow
                        drReportEntry("NPA1") = strRequestedNPA
                        drReportEntry("RC1") = strRequestedRateCenter
                        ' In SecondaryRight the matched row comes from the requested primary set.
                        ' NPA3/RC3 is the neighbour local whose secondary set contained it.
                        drReportEntry("NPA2") = dr("NPATo")
                        drReportEntry("RC2") = dr("RateCenterTo")
                        drReportEntry("NPA3") = drNeighbourPrimary("NPATo")
                        drReportEntry("RC3") = drNeighbourPrimary("RateCenterTo")
                        drReportEntry("NPA4") = drNeighbour("NPA")
                        drReportEntry("RC4") = drNeighbour("RateCenter")
                        dtSecondSummaryRight.Rows.Add(drReportEntry)
                    Case EASCompareMode.Tertiary
                        drReportEntry = dtThirdSummary.NewRow
                        drReportEntry("NPA1") = strRequestedNPA
                        drReportEntry("RC1") = strRequestedRateCenter
                        ' Tertiary uses all three loop fields: the requested local being expanded,
                        ' the matched destination, and the neighbour local being expanded.
                        drReportEntry("NPA2") = drRequestedPrimary("NPATo")
                        drReportEntry("RC2") = drRequestedPrimary("RateCenterTo")
                        drReportEntry("NPA3") = dr("NPATo")
                        drReportEntry("RC3") = dr("RateCenterTo")
                        drReportEntry("NPA4") = drNeighbourPrimary("NPATo")
                        drReportEntry("RC4") = drNeighbourPrimary("RateCenterTo")
                        drReportEntry("NPA5") = drNeighbour("NPA")
                        drReportEntry("RC5") = drNeighbour("RateCenter")
                        dtThirdSummary.Rows.Add(drReportEntry)
                End Select

            Next
        End If
        Return boolResult
    End Function

    ''' <summary>
    ''' Compares every left row with every right row on NPATo and RateCenterTo, and copies each
    ''' matching left row into a table with the DRASALIX_EAS schema. A left row is copied once per
    ''' right row it matches, so duplicates can appear. Comparison is binary text equality, the
    ''' default when no Option Compare Text is set. Returns Nothing, not an empty array, when
    ''' nothing matches or a set is empty; CompareLocals relies on that.
    ''' </summary>
    Function FindMatchingRows(ByVal drLeftSet() As DataRow, ByVal drRightSet() As DataRow) As DataRow()
        Dim drLeft As DataRow
        Dim drRight As DataRow
        Dim dtMatchingTable As DataTable
        Dim drResult As DataRow()
        Dim boolFoundMatch As Boolean = False

        ' Clone gives an empty table with the same columns, so ImportRow can copy values in from
        ' rows of other tables.
        dtMatchingTable = dtDRASALIX_EAS.Clone

        For Each drLeft In drLeftSet
            For Each drRight In drRightSet
                If CStr(drLeft("NPATo")) = CStr(drRight("NPATo")) Then
                    If CStr(drLeft("RateCenterTo")) = CStr(drRight("RateCenterTo")) Then
                        dtMatchingTable.ImportRow(drLeft)
                        boolFoundMatch = True
                    End If
                End If
            Next
        Next
        If boolFoundMatch = True Then
            ' Select with no filter returns every row of the table as an array.
            drResult = dtMatchingTable.Select()
        Else
            drResult = Nothing
        End If

        Return drResult
    End Function

    ''' <summary>
    ''' Returns the DRASALIX_EAS rows leaving the given NPA and rate center. For Primary it returns
    ''' rows of a new table, with an inferred self entry added before the database rows. Example:
    ''' for 555 RC-A with one database row to 556 RC-B, Primary gives 555 RC-A to 555 RC-A and 555
    ''' RC-A to 556 RC-B, while Secondary gives only the second. With no database rows, Secondary
    ''' returns an empty array and Primary only the self entry.
    ''' </summary>
    Function GetLocals(ByVal strNPA As String, ByVal strRateCenter As String, ByVal CurrentEASType As EASType) As DataRow()
        Dim drLocalSet As DataRow()
        ' Loads the table once per page object. If DRASALIX_EAS has no rows, the query reruns on
        ' every call.
        If dtDRASALIX_EAS.Rows.Count <= 0 Then
            GetEASTable()
        End If
        ' Both values are escaped because they sit inside quoted literals of a DataTable filter
        ' expression; an apostrophe in a rate center name would otherwise break the expression.
        drLocalSet = dtDRASALIX_EAS.Select("NPAFrom = '" & HandleApostrophe(strNPA) & "' AND RateCenterFrom = '" & HandleApostrophe(strRateCenter) & "'")

        If CurrentEASType = EASType.Primary Then
            'Add inferred primary EAS
            Dim drInferredEntry, drLocal As DataRow
            Dim dtLocals As DataTable = dtDRASALIX_EAS.Clone
            drInferredEntry = dtLocals.NewRow
            drInferredEntry("NPAFrom") = strNPA
            drInferredEntry("RateCenterFrom") = strRateCenter
            drInferredEntry("NPATo") = strNPA
            drInferredEntry("RateCenterTo") = strRateCenter
            dtLocals.Rows.Add(drInferredEntry)

            ' ImportRow copies each selected row so it can sit in the new table next to the
            ' inferred entry.
            For Each drLocal In drLocalSet
                dtLocals.ImportRow(drLocal)
            Next
            drLocalSet = dtLocals.Select
        End If
        Return drLocalSet
    End Function

    ''' <summary>
    ''' Loads the whole DRASALIX_EAS table into memory. distinct removes duplicate rows, and Fill
    ''' appends to whatever rows are already there.
    ''' </summary>
    Public Sub GetEASTable()
        Dim oConn As New SqlConnection
        Dim oDA As SqlDataAdapter = New SqlDataAdapter()
        oConn.ConnectionString = strConnectionString

        Dim oCmd As New SqlCommand("select distinct RateCenterFrom,NPAFrom,RateCenterTo,NPATo from DRASALIX_EAS order by NPAFrom,RateCenterFrom,NPATo,RateCenterTo", oConn)
        oDA.SelectCommand = oCmd
        Try
            ' If this fails, DisplayError rethrows, so GetLocals never reaches its Select.
            oDA.Fill(Me.dtDRASALIX_EAS)
        Catch ex As Exception
            Me.DisplayError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rethrows the exception it receives rather than displaying it, so a Catch block that calls
    ''' this does not swallow the error. The request fails with that exception unless a caller
    ''' catches it. This is why helpers whose Catch calls it have no return on the failure path.
    ''' </summary>
    Public Sub DisplayError(ByVal ex As Exception)
        Throw ex
    End Sub

    ''' <summary>
    ''' Reads the distinct neighbour NPAs of the requested NPA and adds one dtNeighbourSummary row
    ''' per neighbour. Each row describes the requested NXX within that neighbour NPA and carries
    ''' its directional ten-digit flag, at the cost of two further queries per neighbour. The rate
    ''' center stays DBNull when the neighbour has no such code, which later makes
    ''' ValidateRequestedCode skip that neighbour.
    ''' </summary>
    Public Sub GetNeighbours()
        Dim oConn As New SqlConnection
        Dim oDA As SqlDataAdapter = New SqlDataAdapter()
        oConn.ConnectionString = strConnectionString
        Dim oCmd As New SqlCommand("select distinct Neighbour from NPANeighbour where NPA=@NPA order by Neighbour", oConn)
        ' The NPA is passed as a parameter value, not spliced into the SQL text.
        oCmd.Parameters.AddWithValue("@NPA", Me.strRequestedNPA)
        oDA.SelectCommand = oCmd
        Try
            oDA.Fill(Me.dtNeighbours)
        Catch ex As Exception
            DisplayError(ex)
        End Try

        If Not Me.dtNeighbours Is Nothing Then
            boolHasNeighbours_Ind = True

            Dim drNeighbourRow As DataRow
            For Each dr As DataRow In Me.dtNeighbours.Rows
                Dim NPA As String = CStr(dr("Neighbour"))
                Dim drNeighbour_COCODEINfo As DataRow = GetNPADescriptionInfo(NPA)
                drNeighbourRow = Me.dtNeighbourSummary.NewRow
                Dim boolDirectional10D_Ind As Boolean = GetDirectional10D_Ind(NPA)
                drNeighbourRow("NPA") = NPA
                ' Every neighbour row carries the requested NXX, since the same NXX is looked up
                ' in each neighbour NPA.
                drNeighbourRow("NXX") = Me.strRequestedNXX
                drNeighbourRow("Status") = drNeighbour_COCODEINfo("Status")
                drNeighbourRow("Company") = drNeighbour_COCODEINfo("Company")
                drNeighbourRow("OCN") = drNeighbour_COCODEINfo("OCN")
                drNeighbourRow("RateCenter") = drNeighbour_COCODEINfo("RateCenter")
                drNeighbourRow("PublicRemarks") = drNeighbour_COCODEINfo("PublicRemarks")
                drNeighbourRow("Directional10D_Ind") = boolDirectional10D_Ind
                Me.dtNeighbourSummary.Rows.Add(drNeighbourRow)
            Next
        Else
            boolHasNeighbours_Ind = False
        End If
    End Sub

    ''' <summary>
    ''' Returns the first row for the given NPA with the requested NXX. The left joins keep a code
    ''' that has no status or entity. isnull turns a missing status, OCN, company or remark into an
    ''' empty string, but RateCenter can still be DBNull.
    ''' </summary>
    Function GetNPADescriptionInfo(ByVal strNPA As String) As DataRow
        Dim dtCOCodeInfoTable As New DataTable
        Dim oConn As New SqlConnection
        Dim oDA As SqlDataAdapter = New SqlDataAdapter()
        oConn.ConnectionString = strConnectionString
        Dim oCmd As New SqlCommand("SELECT NPA,NXX,isnull(COStatusDescription,'') as Status,isnull(xca_COCode.OCN,'') as OCN,isnull(EntityName,'') as Company,RateCenter,isnull(PublicRemarks,'') as PublicRemarks From xca_COCode Left Join xca_status_codes On xca_COCode.Status=xca_status_codes.COStatus Left Join xca_Entity On xca_COCode.EntityID=xca_Entity.EntityID Where NPA=@NPA AND NXX=@NXX Order by NPA,NXX", oConn)
        ' The NXX comes from the strRequestedNXX field, so it must be set before this runs, for
        ' the requested NPA and every neighbour alike.
        oCmd.Parameters.AddWithValue("@NPA", strNPA)
        oCmd.Parameters.AddWithValue("@NXX", strRequestedNXX)
        oDA.SelectCommand = oCmd
        Try
            oDA.Fill(dtCOCodeInfoTable)
        Catch ex As Exception
            DisplayError(ex)
        End Try
        ' A code with no row is described by a blank row, with no rate center.
        If dtCOCodeInfoTable.Rows.Count = 0 Then dtCOCodeInfoTable.Rows.Add(strNPA, strRequestedNXX, "", "", "", DBNull.Value, "")
        Return dtCOCodeInfoTable.Rows(0)
    End Function

    ''' <summary>
    ''' Returns True when Directional10D has a row from the requested NPA to this neighbour NPA, and
    ''' EAS checks are then skipped for that neighbour. On a database error DisplayError rethrows,
    ''' so the function ends either with a value from the Try or with an exception.
    ''' </summary>
    Public Function GetDirectional10D_Ind(ByVal strCurrentNeighbourNPA As String) As Boolean
        Dim dtDirectional10D As New DataTable
        Dim oConn As New SqlConnection
        Dim oDA As SqlDataAdapter = New SqlDataAdapter()
        oConn.ConnectionString = strConnectionString
        Dim oCmd As New SqlCommand("select distinct NPAFrom,NPATo from Directional10D where NPAFrom=@NPAFrom and NPATo=@NPATo", oConn)
        oCmd.Parameters.AddWithValue("@NPAFrom", Me.strRequestedNPA)
        oCmd.Parameters.AddWithValue("@NPATo", strCurrentNeighbourNPA)
        oDA.SelectCommand = oCmd
        Try
            oDA.Fill(dtDirectional10D)
            If dtDirectional10D.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            DisplayError(ex)
        End Try

    End Function

    ''' <summary>
    ''' Reads every NPA in NPA10D and searches the result in memory for the given NPA, returning
    ''' True when it is listed. The value is escaped for the filter literal. Errors rethrow through
    ''' DisplayError.
    ''' </summary>
    Public Function CheckTenDigitNPA(ByVal strNPA As String) As Boolean
        Dim dtTenDigitTable As New DataTable
        Dim oConn As New SqlConnection
        Dim oDA As SqlDataAdapter = New SqlDataAdapter()
        oConn.ConnectionString = strConnectionString
        Dim oCmd As New SqlCommand("select distinct NPA from NPA10D order by NPA", oConn)
        oDA.SelectCommand = oCmd
        Dim drTenDigit As DataRow()
        Try
            oDA.Fill(dtTenDigitTable)
            drTenDigit = dtTenDigitTable.Select("NPA='" & HandleApostrophe(strNPA) & "'")
            If drTenDigit.Length = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            DisplayError(ex)
        End Try

    End Function

    ''' <summary>
    ''' Copies the requested values and final flags into the detached row made at the start of
    ''' ValidateRequestedCode, then ImportRow copies that row into dtRequestedCode. It must run
    ''' after the comparisons so the flags hold their final values.
    ''' </summary>
    Public Sub FillRequestedInfoData()
        Me.drCurrentRequest("NPA") = Me.strRequestedNPA
        Me.drCurrentRequest("RateCenter") = Me.strRequestedRateCenter
        Me.drCurrentRequest("NXX") = Me.strRequestedNXX
        Me.drCurrentRequest("TenDigit_Ind") = Me.boolTenDigit_Ind
        Me.drCurrentRequest("First_Ind") = Me.boolFirst_Ind
        Me.drCurrentRequest("SecondLeft_Ind") = Me.boolSecondLeft_Ind
        Me.drCurrentRequest("SecondRight_Ind") = Me.boolSecondRight_Ind
        Me.drCurrentRequest("Third_Ind") = Me.boolThird_Ind
        Me.dtRequestedCode.ImportRow(Me.drCurrentRequest)

    End Sub

    ''' <summary>
    ''' Doubles single quotes for use in a quoted literal of a DataTable filter or SQL string, so
    ''' a'b becomes a''b. A Nothing input throws.
    ''' </summary>
    Function HandleApostrophe(ByVal strIn As String) As String
        Return strIn.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Runs the full notice lookup and only checks whether any row matched.
    ''' </summary>
    Function ExistsNPARCNotices(ByVal strNPA As String, ByVal strRateCenter As String) As Boolean
        Dim boolResult As Boolean = False
        Dim dtNPARCNotices As DataTable = FindSpecialNPARCNotices(strNPA, strRateCenter)
        If dtNPARCNotices.Rows.Count > 0 Then
            boolResult = True
        End If
        Return boolResult
    End Function

    ''' <summary>
    ''' Clears the cached notice table before reloading it, since Fill appends. Matching on NPA and
    ''' rate center is exact and case-sensitive, so a notice for rate center 'rc-a' does not match
    ''' 'RC-A'.
    ''' </summary>
    Function FindSpecialNPARCNotices(ByVal strNPA As String, ByVal strRateCenter As String) As DataTable
        dtSpecialNPARCNotice.Rows.Clear()
        DBGet_SpecialNPARCNotice()
        Dim dtFocusedNoticeTable As DataTable = dtSpecialNPARCNotice.Clone
        Dim drNPARCNoticeRow As DataRow
        For Each drNPARCNoticeRow In dtSpecialNPARCNotice.Rows
            Dim NoticeNPA As String = CStr(drNPARCNoticeRow("NPA"))
            Dim NoticeRateCenter As String = CStr(drNPARCNoticeRow("RateCenter"))
            If NoticeNPA = strNPA And NoticeRateCenter = strRateCenter Then
                dtFocusedNoticeTable.ImportRow(drNPARCNoticeRow)
            End If
        Next
        Return dtFocusedNoticeTable
    End Function

End Class
