' Serves a web form that records a Form C against an assigned non-geographic NPA-NXX code and, on
' submit, marks the code and closes its Form A. Page_Load checks the session token and numeric
' user ID, loads the NPA list on every request, and on first load fills the CNA and applicant
' labels, including the applicant's EntityID in a label that the later checks and the save read
' back. Submit runs FormIsValid, whose code checks go in a fixed chain against xca_NonGeo and the
' Form A row for the code's current Tix. It then builds three SQL statements and runs them in one
' transaction in dbSaveFormC. Lookup helpers pass failures to DisplayError, which rethrows, so
' each caller's Try block decides how a failure shows up.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Public Class NonGeo_FormC_FillForm
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Filled by DBGet_NPAs on every request, postbacks included, but bound to comboNPA only on the
    ''' first load.
    ''' </summary>
    Public dtNPAList As DataTable = New DataTable()
    ''' <summary>
    ''' Read from application state on each load; every query on this page opens its own connection
    ''' with it.
    ''' </summary>
    Public strConnectionString As String

    ''' <summary>
    ''' Session UserID as text; Page_Load requires it to parse as Int16, and FillApplicantInfo uses
    ''' it to find the applicant row.
    ''' </summary>
    Public strUserID As String

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The session's AuthToken must equal the current SessionID; a missing token or a different
        ' session sends the user back to the login path before anything else runs.
        If Session.SessionID <> CType(Session("AuthToken"), String) Then Response.Redirect("/RenvoVan/Default.aspx")
        strUserID = Session("UserID")
        ' Int16.Parse throws on a missing, non-numeric or out-of-range value such as "40000", and
        ' the catch turns that into the same redirect.
        Try
            Int16.Parse(strUserID)
        Catch ex As Exception
            Response.Redirect("/RenvoVan/Default.aspx")
        End Try
        strConnectionString = CStr(Application("strConnStr"))

        ' Runs before the IsPostBack test, so dtNPAList is populated on every request.
        DBGet_NPAs()

        ' Set on each load; the validation, save and fetch error paths turn it off when they show
        ' lblNotifications.
        Page.MaintainScrollPositionOnPostBack = True
        ' Binding and label filling happen only on the first request; on postbacks the controls
        ' keep what they were given then, and lblEntityID in particular is read back by the checks
        ' and the save.
        If Not Page.IsPostBack Then
            Try
                comboNPA.DataSource = dtNPAList
                comboNPA.DataValueField = "NPA"
                comboNPA.DataTextField = "NPA"
                comboNPA.DataBind()
            Catch ex As Exception
                DisplayError(ex)
            End Try
            FillCNAInfo()
            FillApplicantInfo()
        End If
    End Sub

    ''' <summary>
    ''' Loads each distinct NPA present in xca_NonGeo_FormA, in ascending order. Returns 0 on
    ''' success; on failure DisplayError rethrows, so the error reaches Page_Load as an exception
    ''' rather than as the returned 1.
    ''' </summary>
    Function DBGet_NPAs() As Integer

        Dim myConnection = New SqlClient.SqlConnection

        myConnection.ConnectionString = strConnectionString

        Dim myDataAdapter As New SqlClient.SqlDataAdapter
        Dim comm As SqlCommand = New SqlCommand("SELECT DISTINCT NPA FROM xca_NonGeo_FormA ORDER BY NPA", myConnection)

        myDataAdapter.SelectCommand = comm
        Try
            ' Fill opens and closes the closed connection itself and appends rows to dtNPAList,
            ' which starts empty because each request gets a new page object.
            myDataAdapter.Fill(dtNPAList)
            DBGet_NPAs = 0
        Catch ex As Exception
            DBGet_NPAs = 1
            DisplayError(ex)
        End Try
    End Function

    ''' <summary>
    ''' Rethrows the exception it is given, so every Catch block that calls it still ends in an
    ''' exception that the nearest enclosing Try, or the page's error handling, must deal with.
    ''' </summary>
    Public Sub DisplayError(ex As Exception)
        Throw ex
    End Sub


    ''' <summary>
    ''' Shows the CNA details from the xca_Entity row whose entityid is 1. If no row comes back,
    ''' reading row 0 throws, and a NULL in any listed column makes the CType to String throw; both
    ''' go through DisplayError and stop the page load.
    ''' </summary>
    Private Sub FillCNAInfo()
        Dim tmpDataTable As DataTable = New DataTable()
        Dim myConnection = New SqlClient.SqlConnection
        myConnection.ConnectionString = strConnectionString
        Dim myDataAdapter As New SqlClient.SqlDataAdapter
        Dim comm As SqlCommand = New SqlCommand("Select * from xca_Entity where entityid=1", myConnection)

        myDataAdapter.SelectCommand = comm
        Try
            myDataAdapter.Fill(tmpDataTable)
            Dim tmpDataRow As DataRow = tmpDataTable(0)
            lblCNAEntityName.Text = CType(tmpDataRow("EntityName"), String)
            lblCNAContactName.Text = CType(tmpDataRow("EntityContact"), String)
            lblCNAStreetAddress.Text = CType(tmpDataRow("EntityAddress"), String)
            lblCNACity.Text = CType(tmpDataRow("EntityCity"), String)
            lblCNAProvince.Text = CType(tmpDataRow("EntityProvince"), String)
            lblCNAPostalCode.Text = CType(tmpDataRow("EntityPostalCode"), String)
            lblCNAEmail.Text = CType(tmpDataRow("EntityEmail"), String)
            lblCNAFax.Text = CType(tmpDataRow("EntityFax"), String)
            lblCNAPhone.Text = CType(tmpDataRow("EntityTelephone"), String)
            lblCNAExtension.Text = CType(tmpDataRow("EntityExtension"), String)
        Catch ex As Exception
            DisplayError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the signed-in user's own details and entity name, found by joining xca_User to
    ''' xca_Entity on EntityID for strUserID.
    ''' </summary>
    Private Sub FillApplicantInfo()
        Dim tmpDataTable As DataTable = New DataTable()
        Dim myConnection = New SqlClient.SqlConnection
        myConnection.ConnectionString = strConnectionString
        Dim myDataAdapter As New SqlClient.SqlDataAdapter
        ' An inner join, so a user whose EntityID has no xca_Entity row returns nothing and
        ' reading row 0 throws.
        Dim comm As SqlCommand = New SqlCommand("Select xca_User.*, xca_Entity.EntityName from xca_User join xca_Entity on xca_Entity.EntityID=xca_user.EntityID where xca_user.UserID=@UserID", myConnection)
        comm.Parameters.AddWithValue("@UserID", strUserID)

        myDataAdapter.SelectCommand = comm
        Try
            myDataAdapter.Fill(tmpDataTable)
            Dim tmpDataRow As DataRow = tmpDataTable(0)
            lblAppEntityName.Text = CType(tmpDataRow("EntityName"), String)
            lblAppContactName.Text = CType(tmpDataRow("UserName"), String)
            lblAppStreetAddress.Text = CType(tmpDataRow("UserAddress"), String)
            lblAppCity.Text = CType(tmpDataRow("UserCity"), String)
            lblAppProvince.Text = CType(tmpDataRow("UserProvince"), String)
            lblAppPostalCode.Text = CType(tmpDataRow("UserPostalCode"), String)
            lblAppEmail.Text = CType(tmpDataRow("UserEmail"), String)
            lblAppFax.Text = CType(tmpDataRow("UserFax"), String)
            lblAppPhone.Text = CType(tmpDataRow("UserTelephone"), String)
            lblAppExtension.Text = CType(tmpDataRow("UserExtension"), String)
            ' lblEntityID carries the applicant's EntityID into later postbacks: EntityIDMatches
            ' compares it with the code's owner and dbSaveFormC writes it into the Form C row,
            ' both converting it back to Integer.
            lblEntityID.Text = CType(tmpDataRow("EntityID"), String)
        Catch ex As Exception
            DisplayError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves without validating or writing anything.
    ''' </summary>
    Protected Sub btnCancel_Click(sender As Object, e As System.EventArgs) Handles btnCancel.Click
        Response.Redirect("/xcalogon/NonGeo_Menu.asp")
    End Sub

    ''' <summary>
    ''' Collects every problem into one message instead of stopping at the first, shows them in
    ''' lblNotifications and returns False; True means no check failed. The required-field and
    ''' date-format checks all run, but the code checks stop at the first failure in their chain.
    ''' </summary>
    Private Function FormIsValid() As Boolean
        Dim errStr As String = ""
        Dim errBool As Boolean = False
        ' Each message is prefixed with this break, so the label reads "ERRORS:<br>" followed by
        ' one " <br> "-led line per problem.
        Dim br As String = " <br> "
        lblNotifications.Visible = False
        lblNotifications.Text = ""


        If txtNXX.Text = "" Then
            errBool = True
            errStr &= br & "NXX is required"
        End If
        If txtAuthRepName.Text = "" Then
            errBool = True
            errStr &= br & "Authorized Rep Name is required"
        End If
        If txtAuthRepTitle.Text = "" Then
            errBool = True
            errStr &= br & "Authorized Rep Title is required"
        End If
        If txtFormCDate.Text = "" Then
            errBool = True
            errStr &= br & "FormC Date is required"
        End If
        If txtInServiceDate.Text = "" Then
            errBool = True
            errStr &= br & "In-Service Date is required"
        End If

        ' Format is checked only when the field is filled, so a blank date yields just the
        ' "required" message and not a format one as well.
        If txtFormCDate.Text <> "" Then
            If Not DateIsGood(txtFormCDate.Text) Then
                errBool = True
                errStr &= br & "Form C Date incorrect format"
            End If
        End If

        If txtInServiceDate.Text <> "" Then
            If Not DateIsGood(txtInServiceDate.Text) Then
                errBool = True
                errStr &= br & "In-Service Date incorrect format"
            End If
        End If

        ' Ordered chain: the code must be Assigned, then have a Form A for its current Tix, then
        ' that Form A must be Open, then it must belong to the applicant's entity. Each test runs
        ' only after the previous one passes, so at most one of these messages appears.
        Try
            If txtNXX.Text <> "" Then
                Dim tmpInt As Integer
                If Not Integer.TryParse(txtNXX.Text, tmpInt) Then
                    errBool = True
                    errStr &= br & "The NXX should be an integer"
                Else
                    If Not CodeIsAssigned(comboNPA.SelectedValue.ToString(), txtNXX.Text) Then
                        errBool = True
                        ' getCurrentStatus supplies "description (status)"; when it returns
                        ' Nothing, VB concatenation treats that as empty and the sentence ends
                        ' after "but".
                        errStr &= br & "The Status of Non-Geographic Code " + comboNPA.SelectedValue.ToString() + "-" + txtNXX.Text + " is not currently Assigned (A), but " + getCurrentStatus(comboNPA.SelectedValue.ToString(), txtNXX.Text)
                    Else
                        If Not CodeHasFormA(comboNPA.SelectedValue.ToString(), txtNXX.Text) Then
                            errBool = True
                            errStr &= br & "Non-Geographic Code " + comboNPA.SelectedValue.ToString() + "-" + txtNXX.Text + " has no Form A"
                        Else
                            If Not FormAStatusIsOpen(comboNPA.SelectedValue.ToString(), txtNXX.Text) Then
                                errBool = True
                                errStr &= br & "Form A for Non-Geographic Code " + comboNPA.SelectedValue.ToString() + "-" + txtNXX.Text + " is not open"
                            Else
                                If Not EntityIDMatches(comboNPA.SelectedValue.ToString(), txtNXX.Text) Then
                                    errBool = True
                                    ' When getAssignedEntityName returns Nothing, the
                                    ' concatenation treats it as empty and the message ends in
                                    ' "()".
                                    errStr &= br & "Non-Geographic Code assigned to different Entity (" + getAssignedEntityName(comboNPA.SelectedValue.ToString(), txtNXX.Text) + ")"
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception from the lookups, including those rethrown by DisplayError or a failed
            ' Integer conversion of lblEntityID, becomes this single message instead of reaching
            ' the page.
            errBool = True
            errStr &= br & "Unable to verify the Non-Geographic Code"
        End Try


        ' Compares only when both dates can be obtained: a blank or badly formatted In-Service
        ' Date makes ParseExact throw, and the empty Catch skips the check because the earlier
        ' checks already reported it. When no effective date is found, dtGetEffectiveDate returns
        ' DateTime.MinValue, which no parsed date is earlier than, so the check passes.
        Try
            Dim dtInServiceDate As DateTime = DateTime.ParseExact(txtInServiceDate.Text, "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            Dim dtEffectiveDate As DateTime = Me.dtGetEffectiveDate(comboNPA.SelectedValue.ToString(), txtNXX.Text)
            ' Worked case: an In-Service Date of 01/03/2021 against an effective date of
            ' 15/03/2021 fails with "(15/03/2021)", while 15/03/2021 itself passes because only
            ' strictly earlier dates fail.
            If dtInServiceDate < dtEffectiveDate Then
                errBool = True
                errStr &= br & "In-Service Date must be on or after the Form A Effective Date (" + ScreenformatDate(dtEffectiveDate) + ")"
            End If
        Catch ex As Exception
        End Try

        If errBool Then
            Page.MaintainScrollPositionOnPostBack = False
            lblNotifications.Visible = True
            lblNotifications.Text = "ERRORS:<br>" & errStr
            FormIsValid = False
        Else
            FormIsValid = True
        End If
    End Function

    ''' <summary>
    ''' Accepts only a dd/MM/yyyy string, parsed with the invariant culture so the server's locale
    ''' has no effect; "05/03/2021" passes, while "2021-03-05" and the impossible "31/02/2021" raise
    ''' FormatException and return False.
    ''' </summary>
    Private Function DateIsGood(ByVal strDateText As String) As Boolean
        Try
            DateTime.ParseExact(strDateText, "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            DateIsGood = True
        Catch ex As FormatException
            DateIsGood = False
        End Try
    End Function

    ''' <summary>
    ''' True only when exactly one xca_NonGeo row matches the NPA and NXX and its Status is "A"; no
    ''' row, several rows or any other status give False. Query errors go through DisplayError and
    ''' so leave as exceptions.
    ''' </summary>
    Private Function CodeIsAssigned(ByVal strNPA As String, ByVal strNXX As String) As Boolean
        Dim NumOfCodeRows As Integer
        Dim tmpDataTable As DataTable = New DataTable

        Dim myConnection = New SqlClient.SqlConnection
        myConnection.ConnectionString = strConnectionString
        Dim myDataAdapter As New SqlClient.SqlDataAdapter
        Dim comm As SqlCommand = New SqlCommand("Select * from xca_NonGeo Where NPA=@NPA and NXX=@NXX", myConnection)
        comm.Parameters.AddWithValue("@NPA", strNPA)
        comm.Parameters.AddWithValue("@NXX", strNXX)

        myDataAdapter.SelectCommand = comm
        Try
            myDataAdapter.Fill(tmpDataTable)
            NumOfCodeRows = tmpDataTable.Rows.Count
            If NumOfCodeRows = 1 Then
                If (CType(tmpDataTable(0)("Status"), String) = "A") Then
                    CodeIsAssigned = True
                    Exit Function
                End If
            End If
        Catch ex As Exception
            DisplayError(ex)
        End Try
        CodeIsAssigned = False
    End Function

    ''' <summary>
    ''' Returns the Tix of the single xca_NonGeo row for the code, or 0 when no row or more than one
    ''' matches. The Form A lookups and the save use this value to pick the Form A row for the
    ''' code's current Tix, so a 0 makes them look for Tix=0.
    ''' </summary>
    Private Function dbGetCurrentTix(ByVal strNPA As String, ByVal strNXX As String) As Integer
        Dim NumOfCurrentCodes As Integer
        Dim tmpDataTable As DataTable = New DataTable

        Dim myConnection = New SqlClient.SqlConnection
        myConnection.ConnectionString = strConnectionString
        Dim myDataAdapter As New SqlClient.SqlDataAdapter
        Dim comm As SqlCommand = New SqlCommand("Select Tix from xca_NonGeo where NPA=@NPA AND NXX=@NXX", myConnection)
        comm.Parameters.AddWithValue("@NPA", strNPA)
        comm.Parameters.AddWithValue("@NXX", strNXX)

        myDataAdapter.SelectCommand = comm
        Try
            myDataAdapter.Fill(tmpDataTable)
            NumOfCurrentCodes = tmpDataTable.Rows.Count
            If NumOfCurrentCodes = 1 Then
                dbGetCurrentTix = CType(tmpDataTable(0)("Tix"), Integer)
                Exit Function
            Else
                'This would mean that the NPA-NXX entered does not pair with a current code
            End If
        Catch ex As Exception
            DisplayError(ex)
        End Try
        dbGetCurrentTix = 0
    End Function


    ''' <summary>
    ''' Saves only after FormIsValid passes. The Tix is read here for the Form C insert, the three
    ''' statements are built as text with @ placeholders, and dbSaveFormC binds those placeholders
    ''' and runs the statements together.
    ''' </summary>
    Protected Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        Dim strUpdateNonGeoTable_query As String
        Dim strUpdateNonGeoFormATable_query As String
        Dim strInsertNonGeoFormCTable_query As String
        If FormIsValid() Then

            Dim intCurrentTix As Integer = dbGetCurrentTix(comboNPA.SelectedValue.ToString(), txtNXX.Text)

            strUpdateNonGeoTable_query = createNonGeoUpdateQuery()
            strUpdateNonGeoFormATable_query = createFormAUpdateQuery()
            strInsertNonGeoFormCTable_query = createFormCInsertQuery(intCurrentTix)

            Try
                dbSaveFormC(strUpdateNonGeoTable_query, strUpdateNonGeoFormATable_query, strInsertNonGeoFormCTable_query)
                ' After a rollback dbSaveFormC shows its error, and the form stays.
                If lblNotifications.Visible Then Exit Sub
                'all DB stuff is committed
                Session("NonGeo_ViewCode:RequestSource") = "NonGeo_FormC_FillForm"
                ' Stored in session before the redirect because the redirect URL carries no query
                ' string to pass the code along.
                Session("NonGeo:NPA") = comboNPA.SelectedValue.ToString()
                Session("NonGeo:NXX") = txtNXX.Text
                Response.Redirect("/RenvoVan/NonGeo_ViewCode.aspx")

            Catch ex As Exception
                DisplayError(ex)

            End Try
        End If
    End Sub


    Private Function createNonGeoUpdateQuery() As String
        createNonGeoUpdateQuery = "Update xca_DB.dbo.xca_NonGeo Set " &
                                "Status='I', " &
                                "DBUpdateStamp=GetDate() " &
                                "Where NPA=@NPA and NXX=@NXX"
    End Function

    ''' <summary>
    ''' Closes the Form A that belongs to the code's current Tix. It reads the Tix with its own
    ''' query rather than taking the value btnSubmit already read. Being an Integer, the Tix goes
    ''' directly into the text, so Tix 42 gives "... and Tix=42".
    ''' </summary>
    Private Function createFormAUpdateQuery() As String
        Dim intCurrentTix As Integer = dbGetCurrentTix(comboNPA.SelectedValue.ToString(), txtNXX.Text)

        createFormAUpdateQuery = "Update xca_DB.dbo.xca_NonGeo_FormA Set " &
                                "RequestStatus='Closed', " &
                                "DBUpdateStamp=GetDate() " &
                                "Where NPA=@NPA and NXX=@NXX" &
                                " and Tix=" & intCurrentTix.ToString()
    End Function

    ''' <summary>
    ''' The Tix passed in goes in as literal digits, while the user, entity, code, dates and
    ''' representative come from parameters added in dbSaveFormC, and DBUpdateStamp takes the
    ''' server's GetDate().
    ''' </summary>
    Private Function createFormCInsertQuery(ByVal intCurrentTix As Integer) As String
        createFormCInsertQuery = "INSERT INTO xca_DB.dbo.xca_NonGeo_FormC (" &
                "Tix," &
                "UserID," &
                "EntityID," &
                "NPA," &
                "NXX," &
                "InServiceDate," &
                "AuthorizedRep," &
                "AuthorizedRepTitle," &
                "FormCDate," &
                "DBUpdateStamp" &
                ") VALUES (" &
                intCurrentTix.ToString() & "," &
                "@UserID," &
                "@EntityID," &
                "@NPA," &
                "@NXX," &
                "@InServiceDate," &
                "@AuthorizedRep," &
                "@AuthorizedRepTitle," &
                "@FormCDate," &
                "GetDate()" &
                ")"

    End Function

    ''' <summary>
    ''' Converts the screen form into ISO order for SQL, so "05/03/2021" becomes "2021-03-05"; input
    ''' that does not match dd/MM/yyyy throws FormatException.
    ''' </summary>
    Function SQLformatDate(ByVal strDateIn As String) As String
        SQLformatDate = DateTime.ParseExact(strDateIn, "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture).ToString("yyyy-MM-dd")
    End Function

    ''' <summary>
    ''' The slashes are escaped so they stay literal instead of becoming the current culture's date
    ''' separator; 5 March 2021 becomes "05/03/2021", which DateIsGood and SQLformatDate accept.
    ''' </summary>
    Function ScreenformatDate(ByVal dtDateIn As DateTime) As String
        ScreenformatDate = dtDateIn.ToString("dd\/MM\/yyyy")
    End Function

    ''' <summary>
    ''' Replaces every non-digit with a space, then collapses runs of two or more whitespace
    ''' characters into one space without trimming, so "(613) 555-1234" becomes " 613 555 1234".
    ''' </summary>
    Private Function OnlyNumbersAndSpaces(ByVal strIn As String) As String
        Dim regexNonDigits As New Regex("[^0-9]")
        OnlyNumbersAndSpaces = Regex.Replace(regexNonDigits.Replace(strIn, " "), "\s{2,}", " ")
    End Function

    ''' <summary>
    ''' Maps an empty string to the text NULL and passes anything else through; in VB a Nothing
    ''' string also equals "", so Nothing yields "NULL" too.
    ''' </summary>
    Private Function Blank2NULL(ByVal strIn As String) As String
        If strIn = "" Then
            Blank2NULL = "NULL"
        Else
            Blank2NULL = strIn
        End If
    End Function


    ''' <summary>
    ''' Doubles each embedded apostrophe and wraps the result in single quotes for use inside SQL
    ''' text, so O'Neil becomes 'O''Neil'; an empty string comes back empty, not as ''.
    ''' </summary>
    Private Function AddSingleQuotes(ByVal strIn As String) As String
        If strIn <> "" Then
            strIn = strIn.Replace("'", "''")
            strIn = "'" & strIn & "'"
        End If
        AddSingleQuotes = strIn
    End Function

    ''' <summary>
    ''' Runs the three statements in order on one connection inside one transaction, so the status
    ''' change, the Form A close and the Form C insert are committed together or not at all. On any
    ''' failure it rolls back and shows a message in lblNotifications, which btnSubmit checks; only
    ''' a failed rollback escapes, through DisplayError.
    ''' </summary>
    Private Sub dbSaveFormC(ByVal strUpdateNonGeoTable_query As String, ByVal strUpdateNonGeoFormATable_query As String, ByVal strInsertNonGeoFormCTable_query As String)
        ' Cleared first, so a visible label afterwards means this call failed.
        lblNotifications.Visible = False
        lblNotifications.Text = ""

        Using connection As SqlConnection = New SqlConnection(strConnectionString)
            connection.Open()
            ' One command is reused for all three statements, so every parameter is added once up
            ' front and each statement uses only the names it references.
            Dim command As SqlCommand = connection.CreateCommand
            Dim transaction As SqlTransaction = connection.BeginTransaction("SaveFormC")
            command.Connection = connection
            command.Transaction = transaction
            Try
                command.Parameters.AddWithValue("@NPA", comboNPA.SelectedValue.ToString())
                command.Parameters.AddWithValue("@NXX", txtNXX.Text)
                ' These conversions run inside the Try, so a bad session UserID, an empty
                ' lblEntityID or a date SQLformatDate cannot parse also takes the rollback path.
                command.Parameters.AddWithValue("@UserID", CType(Session("UserID"), Integer))
                command.Parameters.AddWithValue("@EntityID", CType(lblEntityID.Text, Integer))
                command.Parameters.AddWithValue("@InServiceDate", SQLformatDate(txtInServiceDate.Text))
                command.Parameters.AddWithValue("@AuthorizedRep", txtAuthRepName.Text)
                command.Parameters.AddWithValue("@AuthorizedRepTitle", txtAuthRepTitle.Text)
                command.Parameters.AddWithValue("@FormCDate", SQLformatDate(txtFormCDate.Text))

                ' Code status first, then Form A, then Form C; the later two statements embed the
                ' Tix read before the transaction began, which the first update does not change.
                command.CommandText = strUpdateNonGeoTable_query
                command.ExecuteNonQuery()

                command.CommandText = strUpdateNonGeoFormATable_query
                command.ExecuteNonQuery()

                command.CommandText = strInsertNonGeoFormCTable_query
                command.ExecuteNonQuery()

                ' Attempt to commit the transaction.
                transaction.Commit()
            Catch ex As Exception
                Try
                    ' Undoes whichever of the three statements had already run.
                    transaction.Rollback()
                    Page.MaintainScrollPositionOnPostBack = False
                    lblNotifications.Visible = True
                    lblNotifications.Text = "ERRORS:<br> Error saving Form C - Try again or call for help ??!?!"
                Catch ex2 As Exception
                    ' Handles any errors that may have occurred on the server that would
                    ' cause the rollback to fail, such as a closed connection.
                    DisplayError(ex2)
                End Try
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Fills in today's server date in the dd/MM/yyyy form that the validation expects.
    ''' </summary>
    Protected Sub linkFormCDateToday_Click(sender As Object, e As EventArgs) Handles linkFormCDateToday.Click
        txtFormCDate.Text = ScreenformatDate(DateTime.Today)
    End Sub

    ''' <summary>
    ''' Copies the Form A effective date into the In-Service Date field. dtGetEffectiveDate returns
    ''' Nothing, which for DateTime is DateTime.MinValue, when no single dated Form A exists, and
    ''' the test below catches that; exceptions rethrown by its DisplayError land in the Catch and
    ''' give the same message.
    ''' </summary>
    Protected Sub linkInServiceDateFetchEffectiveDateFormA_Click(sender As Object, e As EventArgs) Handles linkInServiceDateFetchEffectiveDateFormA.Click
        lblNotifications.Visible = False
        lblNotifications.Text = ""
        Try
            Dim tmpDateEffDateOfFormA As DateTime = Me.dtGetEffectiveDate(comboNPA.SelectedValue.ToString(), txtNXX.Text)
            If tmpDateEffDateOfFormA = Nothing Then
                Page.MaintainScrollPositionOnPostBack = False
                lblNotifications.Visible = True
                lblNotifications.Text = "ERRORS:<br> Error fetching Effective Date - Ensure NPA/NXX are correct"
            Else
                txtInServiceDate.Text = ScreenformatDate(tmpDateEffDateOfFormA)
            End If
        Catch ex As Exception
            Page.MaintainScrollPositionOnPostBack = False
            lblNotifications.Visible = True
            lblNotifications.Text = "ERRORS:<br> Error fetching Effective Date - Ensure NPA/NXX are correct"
        End Try
    End Sub

    ''' <summary>
    ''' True when at least one xca_NonGeo_FormA row has the code and its current Tix; unlike
    ''' FormAStatusIsOpen, it also accepts more than one row.
    ''' </summary>
    Private Function CodeHasFormA(ByVal strNPA As String, ByVal strNXX As String) As Boolean
        Dim NumOfFormARows As Integer
        Dim tmpDataTable As DataTable = New DataTable
        Dim tmpCurrentTix As Integer = dbGetCurrentTix(strNPA, strNXX)
        Dim myConnection = New SqlClient.SqlConnection
        myConnection.ConnectionString = strConnectionString
        Dim myDataAdapter As New SqlClient.SqlDataAdapter
        ' The Integer Tix is concatenated as digits, so a code with Tix 42 gives "Tix=42" and a
        ' code with no single current row gives "Tix=0".
        Dim comm As SqlCommand = New SqlCommand("Select * from xca_NonGeo_FormA Where NPA=@NPA and NXX=@NXX and Tix=" & tmpCurrentTix, myConnection)
        comm.Parameters.AddWithValue("@NPA", strNPA)
        comm.Parameters.AddWithValue("@NXX", strNXX)

        myDataAdapter.SelectCommand = comm
        Try
            myDataAdapter.Fill(tmpDataTable)
            NumOfFormARows = tmpDataTable.Rows.Count
            If NumOfFormARows > 0 Then
                CodeHasFormA = True
                Exit Function
            End If
        Catch ex As Exception
            DisplayError(ex)
        End Try
        CodeHasFormA = False
    End Function

    ''' <summary>
    ''' True only when exactly one Form A row matches the code and its current Tix and its
    ''' RequestStatus is "Open"; FormIsValid calls it only after CodeHasFormA has passed.
    ''' </summary>
    Private Function FormAStatusIsOpen(ByVal strNPA As String, ByVal strNXX As String) As Boolean
        Dim NumOfFormARows As Integer
        Dim tmpDataTable As DataTable = New DataTable
        Dim tmpCurrentTix As Integer = dbGetCurrentTix(strNPA, strNXX)
        Dim myConnection = New SqlClient.SqlConnection
        myConnection.ConnectionString = strConnectionString
        Dim myDataAdapter As New SqlClient.SqlDataAdapter
        Dim comm As SqlCommand = New SqlCommand("Select * from xca_NonGeo_FormA Where NPA=@NPA and NXX=@NXX and Tix=" & tmpCurrentTix, myConnection)
        comm.Parameters.AddWithValue("@NPA", strNPA)
        comm.Parameters.AddWithValue("@NXX", strNXX)

        myDataAdapter.SelectCommand = comm
        Try
            myDataAdapter.Fill(tmpDataTable)
            NumOfFormARows = tmpDataTable.Rows.Count
            If NumOfFormARows = 1 Then
                If (CType(tmpDataTable(0)("RequestStatus"), String) = "Open") Then
                    FormAStatusIsOpen = True
                    Exit Function
                End If
            End If
        Catch ex As Exception
            DisplayError(ex)
        End Try
        FormAStatusIsOpen = False
    End Function

    ''' <summary>
    ''' Returns EffectiveDate from the single Form A row for the code and its current Tix. No row,
    ''' several rows or a NULL date give Nothing, that is DateTime.MinValue (01/01/0001 on screen),
    ''' which callers either test for or treat as no lower limit.
    ''' </summary>
    Private Function dtGetEffectiveDate(ByVal strNPA As String, ByVal strNXX As String) As DateTime

        Dim NumOfFormARows As Integer
        Dim tmpDataTable As DataTable = New DataTable
        Dim tmpCurrentTix As Integer = dbGetCurrentTix(strNPA, strNXX)
        Dim myConnection = New SqlClient.SqlConnection
        myConnection.ConnectionString = strConnectionString
        Dim myDataAdapter As New SqlClient.SqlDataAdapter
        Dim comm As SqlCommand = New SqlCommand("Select * from xca_NonGeo_FormA Where NPA=@NPA and NXX=@NXX and Tix=" & tmpCurrentTix, myConnection)
        comm.Parameters.AddWithValue("@NPA", strNPA)
        comm.Parameters.AddWithValue("@NXX", strNXX)

        myDataAdapter.SelectCommand = comm
        Try
            myDataAdapter.Fill(tmpDataTable)
            NumOfFormARows = tmpDataTable.Rows.Count
            If NumOfFormARows = 1 Then
                If Not IsDBNull(tmpDataTable(0)("EffectiveDate")) Then
                    dtGetEffectiveDate = CType(tmpDataTable(0)("EffectiveDate"), DateTime)
                    Exit Function
                End If
            End If
        Catch ex As Exception
            DisplayError(ex)
        End Try
        dtGetEffectiveDate = Nothing
    End Function

    ''' <summary>
    ''' True only when the code's single xca_NonGeo row has a non-NULL EntityID equal to the one
    ''' FillApplicantInfo put in lblEntityID. An empty label makes the Integer conversion throw,
    ''' which DisplayError rethrows and FormIsValid reports as unable to verify.
    ''' </summary>
    Private Function EntityIDMatches(ByVal strNPA As String, ByVal strNXX As String) As Boolean
        Dim NumOfCodeRows As Integer
        Dim tmpDataTable As DataTable = New DataTable

        Dim myConnection = New SqlClient.SqlConnection
        myConnection.ConnectionString = strConnectionString
        Dim myDataAdapter As New SqlClient.SqlDataAdapter
        Dim comm As SqlCommand = New SqlCommand("Select * from xca_NonGeo Where NPA=@NPA and NXX=@NXX", myConnection)
        comm.Parameters.AddWithValue("@NPA", strNPA)
        comm.Parameters.AddWithValue("@NXX", strNXX)

        myDataAdapter.SelectCommand = comm
        Try
            myDataAdapter.Fill(tmpDataTable)
            NumOfCodeRows = tmpDataTable.Rows.Count
            If NumOfCodeRows = 1 Then
                If (Not IsDBNull(tmpDataTable(0)("EntityID"))) Then
                    If CType(tmpDataTable(0)("EntityID"), Integer) = CType(lblEntityID.Text, Integer) Then
                        EntityIDMatches = True
                        Exit Function
                    End If
                End If
            End If
        Catch ex As Exception
            DisplayError(ex)
        End Try
        EntityIDMatches = False
    End Function

    ''' <summary>
    ''' Gives the trimmed name of the entity the code is assigned to, for the mismatch message;
    ''' Nothing when the join yields no row, several rows or a NULL name.
    ''' </summary>
    Private Function getAssignedEntityName(ByVal strNPA As String, ByVal strNXX As String) As String
        Dim NumOfCodeRows As Integer
        Dim tmpDataTable As DataTable = New DataTable

        Dim myConnection = New SqlClient.SqlConnection
        myConnection.ConnectionString = strConnectionString
        Dim myDataAdapter As New SqlClient.SqlDataAdapter
        Dim comm As SqlCommand = New SqlCommand("Select rtrim(EntityName) as EntityName from xca_Entity Join xca_NonGeo On xca_NonGeo.EntityID=xca_Entity.EntityID Where xca_NonGeo.NPA=@NPA and xca_NonGeo.NXX=@NXX", myConnection)
        comm.Parameters.AddWithValue("@NPA", strNPA)
        comm.Parameters.AddWithValue("@NXX", strNXX)

        myDataAdapter.SelectCommand = comm
        Try
            myDataAdapter.Fill(tmpDataTable)
            NumOfCodeRows = tmpDataTable.Rows.Count
            If NumOfCodeRows = 1 Then
                If (Not IsDBNull(tmpDataTable(0)("EntityName"))) Then
                    getAssignedEntityName = CType(tmpDataTable(0)("EntityName"), String)
                    Exit Function
                End If
            End If
        Catch ex As Exception
            DisplayError(ex)
        End Try
        getAssignedEntityName = Nothing
    End Function

    ''' <summary>
    ''' Returns "description (status)" by joining xca_NonGeo's Status to xca_status_codes.COStatus;
    ''' Nothing when the join finds no single row or the description is NULL, which includes a
    ''' status with no entry in xca_status_codes.
    ''' </summary>
    Private Function getCurrentStatus(ByVal strNPA As String, ByVal strNXX As String) As String
        Dim NumOfFormARows As Integer
        Dim tmpDataTable As DataTable = New DataTable

        Dim myConnection = New SqlClient.SqlConnection
        myConnection.ConnectionString = strConnectionString
        Dim myDataAdapter As New SqlClient.SqlDataAdapter
        Dim comm As SqlCommand = New SqlCommand("Select Status, COStatusDescription from xca_NonGeo Join xca_status_codes on xca_status_codes.COStatus=xca_NonGeo.Status Where xca_NonGeo.NPA=@NPA and xca_NonGeo.NXX=@NXX", myConnection)
        comm.Parameters.AddWithValue("@NPA", strNPA)
        comm.Parameters.AddWithValue("@NXX", strNXX)

        myDataAdapter.SelectCommand = comm
        Try
            myDataAdapter.Fill(tmpDataTable)
            NumOfFormARows = tmpDataTable.Rows.Count
            If NumOfFormARows = 1 Then
                If Not IsDBNull(tmpDataTable(0)("COStatusDescription")) Then
                    getCurrentStatus = CType(tmpDataTable(0)("COStatusDescription"), String) & " (" & CType(tmpDataTable(0)("Status"), String) & ")"
                    Exit Function
                End If
            End If
        Catch ex As Exception
            DisplayError(ex)
        End Try
        getCurrentStatus = Nothing
    End Function

End Class
