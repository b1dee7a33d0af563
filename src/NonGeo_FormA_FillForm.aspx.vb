Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports System.Globalization

''' <summary>
''' Page class behind the Form A request for a non-geographic code. On the first load it fills the
''' NPA list, the suggested NXX and the two contact blocks. On Submit it validates every field, then
''' claims the code and records the request in one transaction.
''' </summary>
Public Class NonGeo_FormA_FillForm
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Matches the two choices of rblTypeOfRequest. btnSubmit_Click turns index 0 into Initial and
    ''' index 1 into Growth, and FormIsValid compares the same indexes against
    ''' getRequiredRequestType. An Initial insert writes 'Initial' to TypeOfRequest, which is the
    ''' value the two history lookups search for.
    ''' </summary>
    Public Enum RequestType
        Initial
        Growth
    End Enum

    ''' <summary>
    ''' Holds the available NPAs loaded by DBGet_NPAs. A new page object is built for each request,
    ''' so this table starts empty each time and Fill adds the rows once per request.
    ''' </summary>
    Public dtNPAList As New DataTable()
    ''' <summary>
    ''' Set from application state at the start of Page_Load. Every database helper builds its
    ''' connection from it, so none of them may run before Page_Load has assigned it.
    ''' </summary>
    Public strConnectionString As String
    Public strUserID As String

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The page only goes on when the AuthToken stored in session equals the current session
        ' ID. A missing or different token sends the user back to the start page, and
        ' Response.Redirect with only a URL ends the response, so the rest of Page_Load does not
        ' run.
        If Session.SessionID <> CStr(Session("AuthToken")) Then Response.Redirect("/RenvoVan/Default.aspx")

        strUserID = Session("UserID")
        Try
            ' Short.Parse also rejects an empty value and anything outside -32768 to 32767. A user
            ' ID such as "40000", or none at all, therefore leads to the redirect in the catch.
            Short.Parse(strUserID)  'This will throw if strUserID is not numeric
        Catch ex As Exception
            Response.Redirect("/RenvoVan/Default.aspx")
        End Try

        strConnectionString = Application("strConnStr")

        ' Runs on every request, postbacks included, so dtNPAList is always filled. It is bound to
        ' the drop-down only on the first load.
        DBGet_NPAs()

        Page.MaintainScrollPositionOnPostBack = True
        If Not Page.IsPostBack Then
            Try
                comboNPA.DataSource = dtNPAList
                comboNPA.DataValueField = "NPA"
                comboNPA.DataTextField = "NPA"
                comboNPA.DataBind()
            Catch ex As Exception
                DisplayError(ex)
            End Try

            ' Must come after DataBind, because it reads comboNPA.SelectedValue, which after
            ' binding is the first NPA in the list. With no available NPAs the query returns no
            ' row, the row lookup throws, and DisplayError passes that exception up.
            DBGet_FirstNXX()
            ' Both of these run only on the first load. The labels they fill, lblEntityID
            ' included, are what later postbacks read when validating and saving.
            FillCNAInfo()   'Fill in the CNA Info (on the bottom - more reference info - left side)
            FillApplicantInfo()   ' Fill in the Applicant Info (on the top)
        End If
    End Sub

    ''' <summary>
    ''' Shows one of the two input panels: index 0 the regulatory approval texts (Initial), index 1
    ''' the exhaust calculation grid (Growth). Any other index, such as -1 with nothing chosen,
    ''' leaves both panels as they were.
    ''' </summary>
    Protected Sub rblTypeOfRequest_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rblTypeOfRequest.SelectedIndexChanged
        If rblTypeOfRequest.SelectedIndex = 0 Then          'Regulatory Approval
            panelApproval.Visible = True
            panelExhaustCalc.Visible = False
        ElseIf rblTypeOfRequest.SelectedIndex = 1 Then      'Exhaust Calc
            panelApproval.Visible = False
            panelExhaustCalc.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 after filling dtNPAList. On any database error DisplayError rethrows, so the
    ''' function either returns 0 or raises. SqlDataAdapter.Fill opens and closes the connection
    ''' itself when it finds it closed.
    ''' </summary>
    Public Function DBGet_NPAs() As Integer
        'This Subroutine fills dtNPAList with all the NPAs with status='S'

        Dim clsSQLConnection As New SqlConnection
        clsSQLConnection.ConnectionString = strConnectionString   'Note: strConnectionString is public

        ' DISTINCT with ORDER BY gives each available NPA once, in ascending order, which is the
        ' order the drop-down shows.
        Dim clsSQLCommand As New SqlCommand("select distinct NPA from xca_NonGeo where status='S' order by NPA", clsSQLConnection)
        Dim clsDataAdapter As New SqlDataAdapter()
        clsDataAdapter.SelectCommand = clsSQLCommand

        Try
            clsDataAdapter.Fill(dtNPAList)  'dtNPAList is public and empty when we get here

            Return 0        'Return 0 = successful

        Catch ex As Exception
            DisplayError(ex)
        End Try
    End Function

    ''' <summary>
    ''' Overwrites txtNXX with the first NXX, in ascending order, that still has status 'S' under
    ''' the NPA currently selected. It returns 0 on success; a database error goes through
    ''' DisplayError, which raises.
    ''' </summary>
    Function DBGet_FirstNXX() As Integer
        'This function puts the first NXX with status='S' for the selected NPA into txtNXX

        Dim dtQueryResults As New DataTable()
        Dim strNPA As String = comboNPA.SelectedValue.ToString()

        Dim clsSQLConnection As New SqlConnection
        clsSQLConnection.ConnectionString = strConnectionString
        Dim clsDataAdapter As New SqlDataAdapter()

        Dim clsSQLCommand As New SqlCommand("select top 1 NXX from xca_NonGeo where status='S' and NPA=@NPA order by NXX ASC", clsSQLConnection)
        clsSQLCommand.Parameters.AddWithValue("@NPA", strNPA)
        clsDataAdapter.SelectCommand = clsSQLCommand

        Try
            clsDataAdapter.Fill(dtQueryResults)

            ' Rows(0) throws when the NPA has no 'S' rows left. An exhausted NPA therefore raises
            ' an exception rather than clearing the box.
            txtNXX.Text = dtQueryResults.Rows(0).Item(0)
            Return 0    'Success!

        Catch ex As Exception
            DisplayError(ex)
            Return 1    'Error!
        End Try
    End Function

    ''' <summary>
    ''' Rethrows the exception it is given. Every catch block below that calls it therefore ends by
    ''' raising that exception out of the calling method, to the page's normal error handling.
    ''' </summary>
    Public Sub DisplayError(ByVal ex As Exception)
        Throw ex
    End Sub

    ''' <summary>
    ''' Re-runs the lookup for the newly chosen NPA, replacing whatever NXX was in txtNXX with the
    ''' first available one for that NPA.
    ''' </summary>
    Protected Sub comboNPA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboNPA.SelectedIndexChanged
        If Page.IsPostBack Then
            DBGet_FirstNXX()
        End If
    End Sub

    ''' <summary>
    ''' Fills the reference labels from the xca_Entity row with EntityID 1. Each column is assigned
    ''' straight to label text, so a NULL in any of them makes the Object-to-String conversion
    ''' throw, and an empty result throws on the first-row lookup; DisplayError rethrows both.
    ''' </summary>
    Private Sub FillCNAInfo()

        Dim dtQueryResults As New DataTable()

        Dim clsSQLConnection As New SqlConnection
        clsSQLConnection.ConnectionString = strConnectionString
        Dim clsDataAdapter As New SqlDataAdapter()

        Dim clsSQLCommand As New SqlCommand("Select * from xca_Entity where entityid=1", clsSQLConnection)
        clsDataAdapter.SelectCommand = clsSQLCommand

        Try
            clsDataAdapter.Fill(dtQueryResults)

            Dim rowCNA As DataRow = dtQueryResults(0)

            lblCNAEntityName.Text = rowCNA("EntityName")
            lblCNAContactName.Text = rowCNA("EntityContact")
            lblCNAStreetAddress.Text = rowCNA("EntityAddress")
            lblCNACity.Text = rowCNA("EntityCity")
            lblCNAProvince.Text = rowCNA("EntityProvince")
            lblCNAPostalCode.Text = rowCNA("EntityPostalCode")
            lblCNAEmail.Text = rowCNA("EntityEmail")
            lblCNAFax.Text = rowCNA("EntityFax")
            lblCNAPhone.Text = rowCNA("EntityTelephone")
            lblCNAExtension.Text = rowCNA("EntityExtension")

        Catch ex As Exception
            DisplayError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the signed-in user's own details, joined with the name of the entity the user belongs
    ''' to, filtering on strUserID. As in FillCNAInfo, no matching row or a NULL column raises
    ''' through DisplayError.
    ''' </summary>
    Private Sub FillApplicantInfo()

        Dim dtQueryResults As New DataTable()

        Dim clsSQLConnection As New SqlConnection
        clsSQLConnection.ConnectionString = strConnectionString
        Dim clsDataAdapter As New SqlDataAdapter()

        Dim clsSQLCommand As New SqlCommand("Select xca_User.*, xca_Entity.EntityName from xca_User join xca_Entity on xca_Entity.EntityID=xca_user.EntityID where xca_user.UserID=@UserID", clsSQLConnection)
        clsSQLCommand.Parameters.AddWithValue("@UserID", strUserID)
        clsDataAdapter.SelectCommand = clsSQLCommand

        Try
            clsDataAdapter.Fill(dtQueryResults)

            Dim rowApplicant As DataRow = dtQueryResults(0)

            lblAppEntityName.Text = rowApplicant("EntityName")
            lblAppContactName.Text = rowApplicant("UserName")
            lblAppStreetAddress.Text = rowApplicant("UserAddress")
            lblAppCity.Text = rowApplicant("UserCity")
            lblAppProvince.Text = rowApplicant("UserProvince")
            lblAppPostalCode.Text = rowApplicant("UserPostalCode")
            lblAppEmail.Text = rowApplicant("UserEmail")
            lblAppFax.Text = rowApplicant("UserFax")
            lblAppPhone.Text = rowApplicant("UserTelephone")
            lblAppExtension.Text = rowApplicant("UserExtension")
            lblEntityID.Text = rowApplicant("EntityID")     'Also populate the (hidden) Label control that holds the EntityID for later use...

        Catch ex As Exception
            DisplayError(ex)
        End Try
    End Sub

    Protected Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Response.Redirect("/xcalogon/NonGeo_Menu.asp")
    End Sub

    ''' <summary>
    ''' Runs every check before deciding, so the user sees all problems at once; each failure
    ''' appends " &lt;br&gt; " plus a message. For example, with only NXX and OCN empty, the string
    ''' gets " &lt;br&gt; NXX is required &lt;br&gt; OCN is required &lt;br&gt; The NXX should be an
    ''' integer". Besides validating, it queries the database and, for Growth, rewrites the computed
    ''' total boxes.
    ''' </summary>
    Private Function FormIsValid() As Boolean

        Dim BadInputErrString As String = ""
        Dim BadInputErrFound As Boolean = False

        Dim BRbrN As String = " <br> "    'for Netscape compatibility

        lblNotifications.Visible = False
        lblNotifications.Text = ""

        If txtNXX.Text = "" Then
            BadInputErrFound = True
            BadInputErrString &= BRbrN & "NXX is required"
        End If

        If txtAuthRepName.Text = "" Then
            BadInputErrFound = True
            BadInputErrString &= BRbrN & "Authorized Rep Name is required"
        End If

        If txtAuthRepTitle.Text = "" Then
            BadInputErrFound = True
            BadInputErrString &= BRbrN & "Authorized Rep Title is required"
        End If

        If txtApplicationDate.Text = "" Then
            BadInputErrFound = True
            BadInputErrString &= BRbrN & "Application Date is required"
        End If

        If txtOCN.Text = "" Then
            BadInputErrFound = True
            BadInputErrString &= BRbrN & "OCN is required"
        End If

        If txtDateOfReceipt.Text = "" Then
            BadInputErrFound = True
            BadInputErrString &= BRbrN & "Date of Receipt is required"
        End If

        If txtLastCorrespondenceDate.Text = "" Then
            BadInputErrFound = True
            BadInputErrString &= BRbrN & "Last Correspondence Date is required"
        End If

        If txtNameOfService.Text = "" Then
            BadInputErrFound = True
            BadInputErrString &= BRbrN & "Name Of Service is required"
        End If

        If txtEffectiveDate.Text = "" Then
            BadInputErrFound = True
            BadInputErrString &= BRbrN & "Effective Date is required"
        End If

        Dim nNXX As Integer
        ' An empty NXX fails both this parse and the required check above, so it produces two
        ' messages. TryParse accepts surrounding whitespace and a leading sign, so " -5" counts as
        ' an integer here.
        If Not Integer.TryParse(txtNXX.Text, nNXX) Then
            BadInputErrFound = True
            BadInputErrString &= BRbrN & "The NXX should be an integer"
        End If

        If rblTypeOfRequest.SelectedIndex = 0 Then  'Regulatory Approval
            'One or the other of the Regulatory Approval text boxes should be filled in (but not both).
            If txtApprovalRequired.Text = "" And txtApprovalNotRequired.Text = "" Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Initial Code requires one of the Regulatory Approval texts to be filled in"
            ElseIf txtApprovalRequired.Text <> "" And txtApprovalNotRequired.Text <> "" Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Initial Code requires ONLY one of the Regulatory Approval texts to be filled in"
            End If
        ElseIf rblTypeOfRequest.SelectedIndex = 1 Then  'Exhaust Calc
            'Start by checking them for being numeric (Quantity of Existing Assigned Codes,  Quantity of Existing Reserved Codes, Quantity of Existing Codes Pending Assignment, Quantity of Existing Codes Pending Reservation, previous 6 month entries, Quantity of Numbers Available in Assigned Codes, Quantity of Numbers Available in Pending Codes, all 12 Forecast Month entries).
            Dim nInput As Integer

            ' Only whether each box parses matters; nInput is overwritten each time. Negative
            ' numbers and zero pass these checks.
            If Not Integer.TryParse(txtSummaryAssigned.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Quantity of Existing Assigned Codes needs to be an integer"
            End If
            If Not Integer.TryParse(txtSummaryReserved.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Quantity of Existing Reserved Codes needs to be an integer"
            End If
            If Not Integer.TryParse(txtSummaryPendingAssignment.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Quantity of Existing Codes Pending Assignment needs to be an integer"
            End If
            If Not Integer.TryParse(txtSummaryPendingReservation.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Quantity of Existing Codes Pending Reservation needs to be an integer"
            End If
            If Not Integer.TryParse(txtHistory1.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Month 1 of Previous Growth History needs to be an integer"
            End If
            If Not Integer.TryParse(txtHistory2.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Month 2 of Previous Growth History needs to be an integer"
            End If
            If Not Integer.TryParse(txtHistory3.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Month 3 of Previous Growth History needs to be an integer"
            End If
            If Not Integer.TryParse(txtHistory4.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Month 4 of Previous Growth History needs to be an integer"
            End If
            If Not Integer.TryParse(txtHistory5.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Month 5 of Previous Growth History needs to be an integer"
            End If
            If Not Integer.TryParse(txtHistory6.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Month 6 of Previous Growth History needs to be an integer"
            End If
            If Not Integer.TryParse(txtAvailableAssigned.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Quantity of Numbers Available in Assigned Codes needs to be an integer"
            End If
            If Not Integer.TryParse(txtAvailablePending.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Quantity of Numbers Available in Pending Codes needs to be an integer"
            End If
            If Not Integer.TryParse(txtForecast1.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Forecast Month 1 needs to be an integer"
            End If
            If Not Integer.TryParse(txtForecast2.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Forecast Month 2 needs to be an integer"
            End If
            If Not Integer.TryParse(txtForecast3.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Forecast Month 3 needs to be an integer"
            End If
            If Not Integer.TryParse(txtForecast4.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Forecast Month 4 needs to be an integer"
            End If
            If Not Integer.TryParse(txtForecast5.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Forecast Month 5 needs to be an integer"
            End If
            If Not Integer.TryParse(txtForecast6.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Forecast Month 6 needs to be an integer"
            End If
            If Not Integer.TryParse(txtForecast7.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Forecast Month 7 needs to be an integer"
            End If
            If Not Integer.TryParse(txtForecast8.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Forecast Month 8 needs to be an integer"
            End If
            If Not Integer.TryParse(txtForecast9.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Forecast Month 9 needs to be an integer"
            End If
            If Not Integer.TryParse(txtForecast10.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Forecast Month 10 needs to be an integer"
            End If
            If Not Integer.TryParse(txtForecast11.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Forecast Month 11 needs to be an integer"
            End If
            If Not Integer.TryParse(txtForecast12.Text, nInput) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Forecast Month 12 needs to be an integer"
            End If

            'If they are all good (numeric), then do the calculation and check the output.  The calculation will expose problems like input values are 0 or NaN or Infinity, etc.
            If CalculateTotals() = False Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Calculations failed (numbers missing?  divide by zero?)"
            End If
        End If

        'Now check the dates, make sure they are in the proper format and that all dates sequence as they should.
        If txtApplicationDate.Text <> "" Then
            If Not DateIsGood(txtApplicationDate.Text) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Application Date incorrect format"
            End If
        End If
        If txtDateOfReceipt.Text <> "" Then
            If Not DateIsGood(txtDateOfReceipt.Text) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Date of Receipt incorrect format"
            End If
        End If
        If txtLastCorrespondenceDate.Text <> "" Then
            If Not DateIsGood(txtLastCorrespondenceDate.Text) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Last Correspondence Date incorrect format"
            End If
        End If
        If txtEffectiveDate.Text <> "" Then
            If Not DateIsGood(txtEffectiveDate.Text) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Effective Date incorrect format"
            End If
        End If
        ' If any of the four dates is empty or malformed, ParseExact throws and the empty catch
        ' skips all three ordering checks. The bad date was already reported above, so no further
        ' message is added for it.
        Try
            Dim DtOfAppDate As DateTime = DateTime.ParseExact(txtApplicationDate.Text, "dd/MM/yyyy", CultureInfo.InvariantCulture)    'Date of Application (screen format ddmmyyyy)
            Dim DtOfRcp As DateTime = DateTime.ParseExact(txtDateOfReceipt.Text, "dd/MM/yyyy", CultureInfo.InvariantCulture)         'Date of Receipt (screen format ddmmyyyy)
            Dim DtLastCorr As DateTime = DateTime.ParseExact(txtLastCorrespondenceDate.Text, "dd/MM/yyyy", CultureInfo.InvariantCulture) 'Date of Last Corrrespondence (screen format ddmmyyyy)
            Dim DtEffectDate As DateTime = DateTime.ParseExact(txtEffectiveDate.Text, "dd/MM/yyyy", CultureInfo.InvariantCulture)     'Effective Date (screen format ddmmyyyy)

            'Effective Date has to be at least 21 days past Application Date (dtOfAppDate)
            If DtEffectDate < DtOfAppDate.AddDays(21) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Effective Date is before (Application Date + 21 days)"
            End If
            'Effective Date can't be more than 6 months past Application Date (dtOfAppDate)
            If DtEffectDate > DtOfAppDate.AddMonths(6) Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Effective Date is after (Application Date + 6 months)"
            End If
            'Last Correspondence date can't be before Date of Receipt
            If DtLastCorr < DtOfRcp Then
                BadInputErrFound = True
                BadInputErrString &= BRbrN & "Last Correspondence Date is before Date of Receipt"
            End If
        Catch ex As Exception
        End Try

        ' The user can change the NXX that DBGet_FirstNXX suggested, so whatever NPA-NXX pair is
        ' on the form is looked up again at submit time.
        If txtNXX.Text <> "" AndAlso Not CodeIsAvailable(comboNPA.SelectedValue.ToString(), txtNXX.Text) Then
            BadInputErrFound = True
            BadInputErrString &= BRbrN & "Non-Geographic Code " & comboNPA.SelectedValue.ToString() & "-" & txtNXX.Text & " is NOT available"
        End If

        ' OCNisValid reads txtOCN itself; the upper-casing here only affects the message text.
        If txtOCN.Text <> "" AndAlso Not OCNisValid() Then
            BadInputErrFound = True
            BadInputErrString &= BRbrN & "The OCN " & txtOCN.Text.ToUpper() & " is NOT valid in the xca_Entity_OCN_Web table"
        End If

        ' The radio choice must agree with the entity's history. No earlier Initial rows requires
        ' index 0, and any earlier Initial row requires index 1. With no radio item selected
        ' (index -1), neither branch adds a message.
        Select Case getRequiredRequestType()
            Case RequestType.Initial
                If rblTypeOfRequest.SelectedIndex = 1 Then  'Exhaust Calc
                    BadInputErrFound = True
                    BadInputErrString &= BRbrN & "This entity has no Initial code yet - use an Initial code"
                End If
            Case RequestType.Growth
                If rblTypeOfRequest.SelectedIndex = 0 Then  'Regulatory Approval
                    BadInputErrFound = True
                    BadInputErrString &= BRbrN & "This entity already has an Initial code - use a Growth code"
                End If
        End Select

        If BadInputErrFound Then
            ' Turning off scroll restoration means the returned page does not jump back to where
            ' the user clicked Submit.
            Page.MaintainScrollPositionOnPostBack = False
            lblNotifications.Visible = True
            lblNotifications.Text = "ERRORS:<br>" & BadInputErrString
            ' Assigning to the function name sets the Boolean result returned when the function
            ' ends.
            FormIsValid = False
        Else
            FormIsValid = True
        End If
    End Function

    ''' <summary>
    ''' True only when the text matches dd/MM/yyyy exactly and names a real calendar day, so day 31
    ''' in a 30-day month also returns False. Only FormatException is caught; any other exception
    ''' from ParseExact propagates.
    ''' </summary>
    Private Function DateIsGood(ByVal strDateText As String) As Boolean
        Try
            DateTime.ParseExact(strDateText, "dd/MM/yyyy", CultureInfo.InvariantCulture)
            Return True
        Catch ex As FormatException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Needs exactly one row for the pair with Status 'S'. Zero rows, several rows, or any other
    ''' status all give False. A row whose Status is NULL makes CStr throw, and DisplayError
    ''' rethrows that.
    ''' </summary>
    Private Function CodeIsAvailable(ByVal strNPA As String, ByVal strNXX As String) As Boolean
        'Returns true if the NPA-NXX passed in has Status S (is available).

        Dim dtQueryResults As New DataTable()
        Dim clsSQLConnection As New SqlConnection()
        clsSQLConnection.ConnectionString = strConnectionString
        Dim clsDataAdapter As New SqlDataAdapter()
        Dim clsSQLCommand As New SqlCommand("Select * from xca_NonGeo Where NPA=@NPA and NXX=@NXX", clsSQLConnection)
        clsSQLCommand.Parameters.AddWithValue("@NPA", strNPA)
        clsSQLCommand.Parameters.AddWithValue("@NXX", strNXX)
        clsDataAdapter.SelectCommand = clsSQLCommand

        Try
            clsDataAdapter.Fill(dtQueryResults)

            If dtQueryResults.Rows.Count = 1 Then
                If CStr(dtQueryResults(0)("Status")) = "S" Then     'Selected (Available)
                    Return True
                End If
            End If
        Catch ex As Exception
            DisplayError(ex)
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Takes the largest Tix in xca_NonGeo and adds one, so a current maximum of 500 gives 501. An
    ''' aggregate without GROUP BY returns one row. On an empty table MAX is NULL and CInt raises,
    ''' which DisplayError passes up.
    ''' </summary>
    Private Function dbGetNextTix() As Integer
        'Returns the Tix number to be used for this next (to be inserted) source code record.

        Dim dtQueryResults As New DataTable()
        Dim clsSQLConnection As New SqlConnection()
        clsSQLConnection.ConnectionString = strConnectionString
        Dim clsDataAdapter As New SqlDataAdapter()
        Dim clsSQLCommand As New SqlCommand("Select Max(Tix) as Tix from xca_NonGeo", clsSQLConnection)
        clsDataAdapter.SelectCommand = clsSQLCommand            'build the query

        Try
            clsDataAdapter.Fill(dtQueryResults)

            If dtQueryResults.Rows.Count = 1 Then
                Return CInt(dtQueryResults(0)("Tix")) + 1
            End If
        Catch ex As Exception
            DisplayError(ex)
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Reads the text boxes directly rather than values checked by FormIsValid. For example,
    ''' Assigned "250", Pending "50" and each Forecast "10" give a total of 300 and a forecast sum
    ''' of 120. The growth rate is then 120/12 = 10 and months to exhaust 300/10 = 30, so the boxes
    ''' show "300", "30" and "10".
    ''' </summary>
    Private Function CalculateTotals() As Boolean
        'This subroutine calculates the Available Total, Average Growth Rate, and Months to Exhaust.
        'It uses a double (decimal) precision for the calculation.

        Dim iAvailableTotal As Integer
        Dim dblGrowthRate As Double
        Dim dblMonthsToExhaust As Double

        Try
            'Available Total = Available Assigned + Available Pending
            'Average Growth Rate = total of the 12 Forecast months / 12
            'Monthes to Exhaust (if Assuming, Constant Growth Rate
            Dim dblAvailableAssigned As Double      'You can't use Single here - single won't return an answer if a="1", b=1, c=1.  You have to use Double
            ' Double.Parse uses the current culture and accepts a fraction, which
            ' btnCalculateTotals_Click does not screen out. Math.Round then rounds halves to even,
            ' so 12.5 becomes 12 and 13.5 becomes 14.
            dblAvailableAssigned = Double.Parse(txtAvailableAssigned.Text)
            Dim iForecast1 As Integer = Int32.Parse(txtForecast1.Text)
            Dim iForecast2 As Integer = Int32.Parse(txtForecast2.Text)
            Dim iForecast3 As Integer = Int32.Parse(txtForecast3.Text)
            Dim iForecast4 As Integer = Int32.Parse(txtForecast4.Text)
            Dim iForecast5 As Integer = Int32.Parse(txtForecast5.Text)
            Dim iForecast6 As Integer = Int32.Parse(txtForecast6.Text)
            Dim iForecast7 As Integer = Int32.Parse(txtForecast7.Text)
            Dim iForecast8 As Integer = Int32.Parse(txtForecast8.Text)
            Dim iForecast9 As Integer = Int32.Parse(txtForecast9.Text)
            Dim iForecast10 As Integer = Int32.Parse(txtForecast10.Text)
            Dim iForecast11 As Integer = Int32.Parse(txtForecast11.Text)
            Dim iForecast12 As Integer = Int32.Parse(txtForecast12.Text)

            ' Int32.Parse throws for non-integer text in the Pending box; the catch at the end
            ' turns any such parse failure into False.
            iAvailableTotal = Int32.Parse(txtAvailablePending.Text) + CInt(Math.Round(dblAvailableAssigned))
            Dim iTotalForecastNumbers = iForecast1 + iForecast2 + iForecast3 + iForecast4 + iForecast5 + iForecast6 + iForecast7 + iForecast8 + iForecast9 + iForecast10 + iForecast11 + iForecast12
            iAvailableTotal = Int32.Parse(txtAvailablePending.Text) + CInt(Math.Round(dblAvailableAssigned))

            ' The 12# literal is a Double, so the division is floating point: a forecast sum of 7
            ' gives 0.5833..., shown as 0.6 after rounding.
            Dim dblMonthlyAverageForCode As Double = iTotalForecastNumbers / 12#
            Dim dblSingleCode As Double = iAvailableTotal
            dblGrowthRate = dblMonthlyAverageForCode
            ' Dividing by a zero average does not throw with Doubles. A positive total gives
            ' positive infinity and a zero total gives NaN, which the checks below look for in the
            ' formatted text. A negative average or total still gives a finite number and is
            ' accepted.
            dblMonthsToExhaust = dblSingleCode / dblMonthlyAverageForCode
            ' The boxes are written before the checks, so a failed calculation still leaves its
            ' text on screen. AddFormAParameters later saves whatever these boxes hold.
            txtAvailableTotal.Text = iAvailableTotal.ToString()                            'put the Available Total in the box
            txtMonthsToExhaust.Text = Math.Round(dblMonthsToExhaust, 1).ToString()         'put the Months to Exhaust in the box
            txtAverageGrowthRate.Text = Math.Round(dblGrowthRate, 1).ToString()            'put the Average Growth Rate in the box

            If txtAverageGrowthRate.Text = "NaN" Then
                Return False
            End If
            If txtAverageGrowthRate.Text = "Infinity" Then
                Return False
            End If
            If txtAverageGrowthRate.Text = "-Infinity" Then
                Return False
            End If

            If txtMonthsToExhaust.Text = "NaN" Then
                Return False
            End If
            If txtMonthsToExhaust.Text = "Infinity" Then
                Return False
            End If
            If txtMonthsToExhaust.Text = "-Infinity" Then
                Return False
            End If

            Return True

        Catch ex As Exception

            Return False
        End Try
    End Function

    ''' <summary>
    ''' Lets the user preview the totals without submitting. Unlike FormIsValid it does no other
    ''' checks, so any parse or division problem shows only as the one generic message.
    ''' </summary>
    Protected Sub btnCalculateTotals_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalculateTotals.Click
        'Calculate the total and rounded off (one decimal) numbers in the Growth Rate box and the Months To Exhaust box.
        lblNotifications.Visible = False
        lblNotifications.Text = ""

        If CalculateTotals() = False Then
            Page.MaintainScrollPositionOnPostBack = False
            lblNotifications.Visible = True
            lblNotifications.Text = "ERROR: <BR><BR> Calculations failed (numbers missing?  divide by zero?)"
        End If
    End Sub

    ''' <summary>
    ''' Order matters here: validation, which for Growth also refreshes the computed totals, then
    ''' the next Tix, then both SQL texts, then one transactional save. The Session values are set
    ''' only after the save succeeds, so a failed save leaves the user on this page with the message
    ''' below.
    ''' </summary>
    Protected Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        'If the form is not valid, then we return (it will taken care of with an error message on the screen.
        If Not FormIsValid() Then
            Return
        End If

        'We take data in the form and build a SQL query to:
        'Ultimately alter the appropriate row in the xca_NonGeo table with status='S' (set to status 'A') and the data from the populated screen.
        'Secondarily insert a row in the xca_NonGeo_FormA table with the data from the populated screen.

        Dim strNewTix As String
        Dim strUpdateNonGeoTable_query As String
        Dim strUpdateNonGeoFormATable_query As String = ""

        'We have a valid form, let's write the data to the db:
        strNewTix = dbGetNextTix() 'Get the newest (next) Tix number

        strUpdateNonGeoTable_query = createNonGeoUpdateQuery(strNewTix)                              'save to the updates data query

        ' Only indexes 0 and 1 produce an insert text. With any other index the string stays
        ' empty, and the second ExecuteNonQuery in dbSaveFormA fails on the empty command, so the
        ' update is not committed and the error message below is shown.
        Select Case Me.rblTypeOfRequest.SelectedIndex
            Case 0 'Initial
                strUpdateNonGeoFormATable_query = createFormAInsertQuery(strNewTix, RequestType.Initial)
            Case 1 'Growth
                strUpdateNonGeoFormATable_query = createFormAInsertQuery(strNewTix, RequestType.Growth)
        End Select

        Try
            dbSaveFormA(strUpdateNonGeoTable_query, strUpdateNonGeoFormATable_query)    'Send the query to the database

            Session("NonGeo_ViewCode:RequestSource") = "NonGeo_FormA_FillForm"  'Who gets credit for launching us (in ViewCode so the user can click Cancel to go back to."
            Session("NonGeo:NPA") = Me.comboNPA.SelectedValue.ToString()        'Put NPA here so ViewCode knows what code to show.
            Session("NonGeo:NXX") = Me.txtNXX.Text                              'Put NXX here so ViewCode knows what code to show.
            Response.Redirect("/RenvoVan/NonGeo_ViewCode.aspx")

        Catch ex As Exception
            Page.MaintainScrollPositionOnPostBack = False
            lblNotifications.Visible = True
            lblNotifications.Text = "ERRORS:<br> Error saving Form A - Try again or call for help ??!?!"
        End Try

    End Sub

    Private Function createNonGeoUpdateQuery(strNewTix As String) As String
        Dim strUpdateStatement As String

        'update xca_DB.dbo.xca_NonGeo Set Tix=137065,EntityID=1,OCN='7924',Status='A',AddToBIRRDSRqrd=1,DBUpdateStamp=GetDate() Where NPA='645' and NXX='822'
        strUpdateStatement = "Update xca_DB.dbo.xca_NonGeo" & _
                            " Set Tix=" & strNewTix & _
                            ", EntityID=@EntityID" & _
                            ", OCN=@OCN" & _
                            ", Status='A'" & _
                            ", AddToBIRRDSRqrd=1" & _
                            ", DBUpdateStamp=GetDate()" & _
                            " Where NPA=@NPA" & _
                            " and NXX=@NXX"

        Return strUpdateStatement
    End Function

    ''' <summary>
    ''' The column list and the VALUES list must stay in step: 49 columns, 16 common values, then 33
    ''' chosen by request type. Both branches supply exactly 33, starting with the TypeOfRequest
    ''' text. Initial fills the two approval texts and NULLs the 30 growth columns; Growth NULLs the
    ''' approval texts and fills the 30 growth values, so a new column needs a value in both
    ''' branches at the same position.
    ''' </summary>
    Private Function createFormAInsertQuery(strNewTix As String, requestType As RequestType) As String
        Dim strUpdateStatement As String
        strUpdateStatement = "INSERT INTO xca_DB.dbo.xca_NonGeo_FormA ("
        strUpdateStatement &= "Tix,"
        strUpdateStatement &= "NPA,"
        strUpdateStatement &= "NXX,"
        strUpdateStatement &= "OCN,"
        strUpdateStatement &= "UserID,"
        strUpdateStatement &= "EntityID,"
        strUpdateStatement &= "RequestStatus,"
        strUpdateStatement &= "ApplicationDate,"
        strUpdateStatement &= "DateOfReceipt,"
        strUpdateStatement &= "EffectiveDate,"
        strUpdateStatement &= "LastCorrespondenceDate,"
        strUpdateStatement &= "ProcessedDate,"
        strUpdateStatement &= "NameOfService,"
        strUpdateStatement &= "AuthorizedRep,"
        strUpdateStatement &= "AuthorizedRepTitle,"
        strUpdateStatement &= "DBUpdateStamp,"
        strUpdateStatement &= "TypeOfRequest,"
        strUpdateStatement &= "RegulatoryApprovalRqrdInfo,"
        strUpdateStatement &= "RegulatoryApprovalNotRqrdInfo,"
        strUpdateStatement &= "SummaryQuantityAssigned,"
        strUpdateStatement &= "SummaryQuantityReserved,"
        strUpdateStatement &= "SummaryQuantityPendingAssignment,"
        strUpdateStatement &= "SummaryQuantityPendingReservation,"
        strUpdateStatement &= "SummaryListAssignedCodes,"
        strUpdateStatement &= "SummaryListReservedCodes,"
        strUpdateStatement &= "Previous6Month1,"
        strUpdateStatement &= "Previous6Month2,"
        strUpdateStatement &= "Previous6Month3,"
        strUpdateStatement &= "Previous6Month4,"
        strUpdateStatement &= "Previous6Month5,"
        strUpdateStatement &= "Previous6Month6,"
        strUpdateStatement &= "QuantityAvailableAssigned,"
        strUpdateStatement &= "QuantityAvailablePendingAssignment,"
        strUpdateStatement &= "QuantityAvailableTotal,"
        strUpdateStatement &= "Projected12Month1Quantity,"
        strUpdateStatement &= "Projected12Month2Quantity,"
        strUpdateStatement &= "Projected12Month3Quantity,"
        strUpdateStatement &= "Projected12Month4Quantity,"
        strUpdateStatement &= "Projected12Month5Quantity,"
        strUpdateStatement &= "Projected12Month6Quantity,"
        strUpdateStatement &= "Projected12Month7Quantity,"
        strUpdateStatement &= "Projected12Month8Quantity,"
        strUpdateStatement &= "Projected12Month9Quantity,"
        strUpdateStatement &= "Projected12Month10Quantity,"
        strUpdateStatement &= "Projected12Month11Quantity,"
        strUpdateStatement &= "Projected12Month12Quantity,"
        strUpdateStatement &= "AverageMonthlyGrowthRate,"
        strUpdateStatement &= "MonthsToExhaust,"
        strUpdateStatement &= "OtherRelevantInfo"
        strUpdateStatement &= ") VALUES ("
        strUpdateStatement &= strNewTix & ","
        strUpdateStatement &= "@NPA,"
        strUpdateStatement &= "@NXX,"
        strUpdateStatement &= "@OCN,"
        strUpdateStatement &= "@UserID,"
        strUpdateStatement &= "@EntityID,"
        ' RequestStatus starts as 'Open' for every new Form A row.
        strUpdateStatement &= "'Open',"
        strUpdateStatement &= "@ApplicationDate,"
        strUpdateStatement &= "@DateOfReceipt,"
        strUpdateStatement &= "@EffectiveDate,"
        strUpdateStatement &= "@LastCorrespondenceDate,"
        strUpdateStatement &= "GetDate(),"                                                      'Processed Date
        strUpdateStatement &= "@NameOfService,"
        strUpdateStatement &= "@AuthorizedRep,"
        strUpdateStatement &= "@AuthorizedRepTitle,"
        strUpdateStatement &= "GetDate(),"                                                      'DBUpdateStamp
        ' The 'Initial' text written here is the exact value that getRequiredRequestType and
        ' InitialExistsForOCN search for.
        Select Case requestType
            Case RequestType.Initial
                strUpdateStatement &= "'Initial',"
                strUpdateStatement &= "@ApprovalRequired,"
                strUpdateStatement &= "@ApprovalNotRequired,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL)"
            Case RequestType.Growth
                strUpdateStatement &= "'Growth',"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "NULL,"
                strUpdateStatement &= "@SummaryAssigned,"
                strUpdateStatement &= "@SummaryReserved,"
                strUpdateStatement &= "@SummaryPendingAssignment,"
                strUpdateStatement &= "@SummaryPendingReservation,"
                strUpdateStatement &= "@SummaryListOfAssigned,"
                strUpdateStatement &= "@SummaryListOfReserved,"
                strUpdateStatement &= "@History1,"
                strUpdateStatement &= "@History2,"
                strUpdateStatement &= "@History3,"
                strUpdateStatement &= "@History4,"
                strUpdateStatement &= "@History5,"
                strUpdateStatement &= "@History6,"
                strUpdateStatement &= "@AvailableAssigned,"
                strUpdateStatement &= "@AvailablePending,"
                strUpdateStatement &= "@AvailableTotal,"
                strUpdateStatement &= "@Forecast1,"
                strUpdateStatement &= "@Forecast2,"
                strUpdateStatement &= "@Forecast3,"
                strUpdateStatement &= "@Forecast4,"
                strUpdateStatement &= "@Forecast5,"
                strUpdateStatement &= "@Forecast6,"
                strUpdateStatement &= "@Forecast7,"
                strUpdateStatement &= "@Forecast8,"
                strUpdateStatement &= "@Forecast9,"
                strUpdateStatement &= "@Forecast10,"
                strUpdateStatement &= "@Forecast11,"
                strUpdateStatement &= "@Forecast12,"
                strUpdateStatement &= "@AverageGrowthRate,"
                strUpdateStatement &= "@MonthsToExhaust,"
                strUpdateStatement &= "@GrowthInfo)"
        End Select

        Return strUpdateStatement
    End Function

    ''' <summary>
    ''' Throws FormatException on text that is not dd/MM/yyyy. AddFormAParameters calls it only
    ''' after FormIsValid has checked all four dates.
    ''' </summary>
    Public Function SQLformatDate(ByVal strDateIn As String) As String
        'String in (CSR-expected format):  dd/MM/yyyy  (ddmmyyyy)
        'String out (to be used for SQL insert/update query):  yyyy-MM-dd (yyyymmdd)

        Return DateTime.ParseExact(strDateIn, "dd/MM/yyyy", CultureInfo.InvariantCulture).ToString("yyyy-MM-dd")
    End Function

    ''' <summary>
    ''' The backslash escapes make each slash literal. An unescaped "/" would become the current
    ''' culture's date separator, which could produce text that the invariant dd/MM/yyyy parse
    ''' elsewhere rejects.
    ''' </summary>
    Public Function ScreenformatDate(ByVal dtDateIn As DateTime) As String
        'String in:  DateTime value
        'String out (for the screen):  dd/MM/yyyy (ddmmyyyy)

        Return dtDateIn.ToString("dd\/MM\/yyyy")
    End Function

    ''' <summary>
    ''' Matches on txtOCN exactly as typed, while AddFormAParameters stores it upper-cased, so
    ''' whether case matters in this lookup depends on the database collation. No matching row gives
    ''' False, and errors are rethrown through DisplayError.
    ''' </summary>
    Private Function OCNisValid() As Boolean
        'Returns true if the OCN passed in has a valid value (exists in the xca_Entity_OCN_Web table and is valid).

        Dim dtQueryResults As New DataTable()
        Dim clsSQLConnection As New SqlConnection()
        clsSQLConnection.ConnectionString = strConnectionString
        Dim clsDataAdapter As New SqlDataAdapter()
        Dim clsSQLCommand As New SqlCommand("Select distinct OCN from xca_Entity_OCN_Web Where OCN = @OCN", clsSQLConnection)
        clsSQLCommand.Parameters.AddWithValue("@OCN", txtOCN.Text)
        clsDataAdapter.SelectCommand = clsSQLCommand

        Try
            clsDataAdapter.Fill(dtQueryResults)

            If dtQueryResults.Rows.Count = 1 Then
                Return True
            End If
        Catch ex As Exception
            DisplayError(ex)
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Same lookup pattern as getRequiredRequestType, but keyed on the typed OCN instead of the
    ''' entity ID. Any number of matching Initial rows above zero gives True.
    ''' </summary>
    Private Function InitialExistsForOCN() As Boolean
        'Returns true if an Initial request for the OCN entered exists in the xca_NonGeo_FormA table.

        Dim dtInitialCodeDetails As New DataTable()
        Dim clsSQLConnection As New SqlConnection()
        clsSQLConnection.ConnectionString = strConnectionString
        Dim clsDataAdapter As New SqlDataAdapter()
        Dim clsSQLCommand As New SqlCommand("Select NPA,NXX,OCN,TypeOfRequest from xca_NonGeo_FormA Where OCN = @OCN AND TypeOfRequest='Initial'", clsSQLConnection)
        clsSQLCommand.Parameters.AddWithValue("@OCN", txtOCN.Text)
        clsDataAdapter.SelectCommand = clsSQLCommand

        Try
            clsDataAdapter.Fill(dtInitialCodeDetails)

            If dtInitialCodeDetails.Rows.Count > 0 Then
                Return True
            End If
        Catch ex As Exception
            DisplayError(ex)
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Replaces every character that is not a digit with a space, then collapses runs of two or
    ''' more whitespace characters into one. "101, 102;103" becomes "101  102 103" and then "101 102
    ''' 103". A single leading or trailing space survives, and text with no digits, such as "n/a",
    ''' becomes one space, which Blank2DBNull keeps rather than turning into NULL.
    ''' </summary>
    Private Function OnlyNumbersAndSpaces(strIn As String) As String
        Dim numbersOnly As New Regex("[^0-9]")
        Dim strNumbersAndSpaces As String = numbersOnly.Replace(strIn, " ")

        Return Regex.Replace(strNumbersAndSpaces, "\s{2,}", " ")
    End Function

    ''' <summary>
    ''' Yields the text NULL for an empty string, for pasting into a SQL statement. Any other text,
    ''' including spaces only, comes back unchanged.
    ''' </summary>
    Private Function Blank2NULL(strIn As String) As String
        'If the incoming string is "" the return string is "NULL", if not blank the return string is what came in.
        If strIn = "" Then
            Return "NULL"
        Else
            Return strIn
        End If
    End Function

    ''' <summary>
    ''' Doubles each apostrophe and then wraps the text in single quotes, making it a SQL string
    ''' literal, so it's becomes 'it''s'. An empty string comes back unchanged rather than as ''.
    ''' </summary>
    Private Function AddSingleQuotes(strIn As String) As String
        If strIn <> "" Then
            'To fix bug #26505 - Apostrophe in entity name not handled properly
            strIn = strIn.Replace("'", "''")
            strIn = "'" & strIn & "'"
        End If
        Return strIn
    End Function

    ''' <summary>
    ''' Empty text becomes DBNull.Value, so AddWithValue sends a SQL NULL instead of an empty
    ''' string. Whitespace-only text is kept as it is.
    ''' </summary>
    Private Function Blank2DBNull(strIn As String) As Object
        If strIn = "" Then
            Return DBNull.Value
        End If
        Return strIn
    End Function

    ''' <summary>
    ''' One parameter set serves both statements that dbSaveFormA runs on the same command. Every
    ''' name used in either SQL text must therefore be added here exactly once, and a statement
    ''' simply leaves unused the parameters it does not reference. For an Initial request the growth
    ''' boxes are still added, though the insert text never uses them.
    ''' </summary>
    Private Sub AddFormAParameters(clsSQLCommand As SqlCommand)
        With clsSQLCommand.Parameters
            .AddWithValue("@NPA", comboNPA.SelectedValue.ToString())
            .AddWithValue("@NXX", txtNXX.Text)
            ' Upper-cased before saving, so the stored OCN can differ in case from the text
            ' OCNisValid looked up.
            .AddWithValue("@OCN", txtOCN.Text.ToUpper())
            .AddWithValue("@UserID", strUserID)
            .AddWithValue("@EntityID", lblEntityID.Text)
            ' Each date goes in as a yyyy-MM-dd string from SQLformatDate. That call would throw
            ' on a malformed date, which FormIsValid has already ruled out.
            .AddWithValue("@ApplicationDate", SQLformatDate(txtApplicationDate.Text))
            .AddWithValue("@DateOfReceipt", SQLformatDate(txtDateOfReceipt.Text))
            .AddWithValue("@EffectiveDate", SQLformatDate(txtEffectiveDate.Text))
            .AddWithValue("@LastCorrespondenceDate", SQLformatDate(txtLastCorrespondenceDate.Text))
            .AddWithValue("@NameOfService", txtNameOfService.Text)
            .AddWithValue("@AuthorizedRep", txtAuthRepName.Text)
            .AddWithValue("@AuthorizedRepTitle", txtAuthRepTitle.Text)
            .AddWithValue("@ApprovalRequired", Blank2DBNull(txtApprovalRequired.Text))
            .AddWithValue("@ApprovalNotRequired", Blank2DBNull(txtApprovalNotRequired.Text))
            ' These values are sent as the text typed in the boxes; converting them to any numeric
            ' column type is left to the server.
            .AddWithValue("@SummaryAssigned", txtSummaryAssigned.Text)
            .AddWithValue("@SummaryReserved", txtSummaryReserved.Text)
            .AddWithValue("@SummaryPendingAssignment", txtSummaryPendingAssignment.Text)
            .AddWithValue("@SummaryPendingReservation", txtSummaryPendingReservation.Text)
            .AddWithValue("@SummaryListOfAssigned", Blank2DBNull(OnlyNumbersAndSpaces(txtSummaryListOfAssigned.Text)))
            .AddWithValue("@SummaryListOfReserved", Blank2DBNull(OnlyNumbersAndSpaces(txtSummaryListOfReserved.Text)))
            .AddWithValue("@History1", txtHistory1.Text)
            .AddWithValue("@History2", txtHistory2.Text)
            .AddWithValue("@History3", txtHistory3.Text)
            .AddWithValue("@History4", txtHistory4.Text)
            .AddWithValue("@History5", txtHistory5.Text)
            .AddWithValue("@History6", txtHistory6.Text)
            .AddWithValue("@AvailableAssigned", txtAvailableAssigned.Text)
            .AddWithValue("@AvailablePending", txtAvailablePending.Text)
            ' The total, growth rate and months-to-exhaust boxes hold what CalculateTotals last
            ' wrote. For Growth requests FormIsValid refreshes them just before the save.
            .AddWithValue("@AvailableTotal", txtAvailableTotal.Text)
            .AddWithValue("@Forecast1", txtForecast1.Text)
            .AddWithValue("@Forecast2", txtForecast2.Text)
            .AddWithValue("@Forecast3", txtForecast3.Text)
            .AddWithValue("@Forecast4", txtForecast4.Text)
            .AddWithValue("@Forecast5", txtForecast5.Text)
            .AddWithValue("@Forecast6", txtForecast6.Text)
            .AddWithValue("@Forecast7", txtForecast7.Text)
            .AddWithValue("@Forecast8", txtForecast8.Text)
            .AddWithValue("@Forecast9", txtForecast9.Text)
            .AddWithValue("@Forecast10", txtForecast10.Text)
            .AddWithValue("@Forecast11", txtForecast11.Text)
            .AddWithValue("@Forecast12", txtForecast12.Text)
            .AddWithValue("@AverageGrowthRate", txtAverageGrowthRate.Text)
            .AddWithValue("@MonthsToExhaust", txtMonthsToExhaust.Text)
            .AddWithValue("@GrowthInfo", Blank2DBNull(txtGrowthInfo.Text))
        End With
    End Sub

    Private Sub dbSaveFormA(strUpdateNonGeoTable_query As String, strUpdateNonGeoFormATable_query As String)
        Dim clsSQLCommand = New SqlCommand()
        'Both statements run in one transaction; disposing the connection before the commit rolls them back.
        Using clsSQLConnection As New SqlConnection()
            clsSQLConnection.ConnectionString = strConnectionString
            clsSQLCommand.Connection = clsSQLConnection

            clsSQLCommand.CommandText = strUpdateNonGeoTable_query
            clsSQLCommand.CommandType = CommandType.Text
            AddFormAParameters(clsSQLCommand)
            Dim cmdDataAdapter As New SqlDataAdapter()
            cmdDataAdapter.SelectCommand = clsSQLCommand
            clsSQLConnection.Open()     '#### Open the database here
            ' SqlCommand refuses to run on a connection with a pending local transaction unless
            ' its Transaction property is set to it, so this assignment must come before the first
            ' ExecuteNonQuery.
            clsSQLCommand.Transaction = clsSQLConnection.BeginTransaction()
            clsSQLCommand.ExecuteNonQuery()
            ' The same command is reused with only its text changed, so the parameters added once
            ' serve the insert too. The update runs first; an exception from either statement
            ' skips the Commit and reaches btnSubmit_Click's catch.
            clsSQLCommand.CommandText = strUpdateNonGeoFormATable_query
            clsSQLCommand.ExecuteNonQuery()
            clsSQLCommand.Transaction.Commit()
            clsSQLConnection.Close()         '##### Close the database here
        End Using
    End Sub

    ''' <summary>
    ''' Fills the box with today's server date, in the screen format that DateIsGood accepts.
    ''' </summary>
    Protected Sub linkApplicationDateToday_Click(sender As Object, e As EventArgs) Handles linkApplicationDateToday.Click
        txtApplicationDate.Text = ScreenformatDate(DateTime.Today)
    End Sub

    Protected Sub linkDateOfRcptToday_Click(sender As Object, e As EventArgs) Handles linkDateOfRcptToday.Click
        txtDateOfReceipt.Text = ScreenformatDate(DateTime.Today)
    End Sub

    Protected Sub linkLastCorrespondenceDateToday_Click(sender As Object, e As EventArgs) Handles linkLastCorrespondenceDateToday.Click
        txtLastCorrespondenceDate.Text = ScreenformatDate(DateTime.Today)
    End Sub


    ''' <summary>
    ''' Fills Effective Date with the earliest value FormIsValid allows. A missing or malformed
    ''' Application Date lands in the catch and shows a message instead.
    ''' </summary>
    Protected Sub linkEffectiveDateAppPlus21Days_Click(sender As Object, e As EventArgs) Handles linkEffectiveDateAppPlus21Days.Click
        'This subroutine sets the Effective Date to the Application Date plus 21 days.
        lblNotifications.Visible = False
        lblNotifications.Text = ""

        Try
            'Perform the Effective Date being the Application Date plus 21 days
            Dim dtApplicationDate As DateTime = DateTime.ParseExact(txtApplicationDate.Text, "dd/MM/yyyy", CultureInfo.InvariantCulture)
            Dim dtEffectiveDate As DateTime = dtApplicationDate.AddDays(21)

            txtEffectiveDate.Text = ScreenformatDate(dtEffectiveDate)

        Catch ex As Exception
            Page.MaintainScrollPositionOnPostBack = False
            lblNotifications.Visible = True
            lblNotifications.Text = "ERROR: <BR><BR> Effective Date Calculation failed - Check Application Date format"
        End Try
    End Sub

    ''' <summary>
    ''' Decided by lblEntityID, so every user of the same entity shares one history. Once anyone in
    ''' the entity has filed an Initial request, every later request from that entity must be
    ''' Growth.
    ''' </summary>
    Private Function getRequiredRequestType() As RequestType
        'Look at the past NonGeo_FormA entries with this EntityID and TypeOfRequest as "Initial" (Regulatory Approval).
        'If none exist, then we can only return one type of Request - Regulatory Approval (Initial).
        'If one exist, then we can only return one type of Request - Exhaust Calc (Growth).

        Dim dtInitialRequests As New DataTable()
        Dim clsSQLConnection As New SqlConnection()
        clsSQLConnection.ConnectionString = strConnectionString
        Dim clsDataAdapter As New SqlDataAdapter()
        Dim clsSQLCommand As New SqlCommand("Select * from xca_NonGeo_FormA Where EntityID = @EntityID AND TypeOfRequest='Initial'", clsSQLConnection)
        clsSQLCommand.Parameters.AddWithValue("@EntityID", lblEntityID.Text)
        clsDataAdapter.SelectCommand = clsSQLCommand

        Try
            'Get the Initial requests of this entity into dtInitialRequests.
            clsDataAdapter.Fill(dtInitialRequests)

            ' A row count cannot be negative, so these two branches cover every query that
            ' succeeds. A failed query goes to DisplayError, which raises, so the function ends
            ' either with one of these two values or with an exception.
            If dtInitialRequests.Rows.Count = 0 Then        'This entity has never made a request for an Initial code - force it to make one
                Return RequestType.Initial
            ElseIf dtInitialRequests.Rows.Count > 0 Then    'This entity has made a request (requests) for Initial codes - force it to make a Growth request
                Return RequestType.Growth
            End If
        Catch ex As Exception
            DisplayError(ex)
        End Try
    End Function
End Class
