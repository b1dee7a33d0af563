Imports System.Data.SqlClient

Partial Class NonGeo_ViewCode
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' A new page instance serves each request, so these fields are refilled from Session and
    ''' Application on every load, including postbacks.
    ''' </summary>
    Public strConnectionString As String
    Public strUserID As String
    Public strNPA As String
    Public strNXX As String
    Public strRequestSource As String


    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'Is user logged in?  If not, don't run any code in the page, just go to Default.aspx
        If Not (Session.SessionID = CStr(Session("AuthToken"))) Then
            ' Response.Redirect ends the response here, so nothing below runs for a visitor whose
            ' session ID does not match the stored AuthToken.
            Response.Redirect("/RenvoVan/Default.aspx")
        End If

        'Retreive user ID variable from session
        strUserID = CStr(Session("UserID"))
        'If a user is logged in but doesn't have the right credentials (i.e. not a drasalix user), don't run any code in page
        Try
            ' The parsed value is discarded. The parse only acts as a gate: a missing, non-numeric
            ' or out-of-range UserID (outside -32768 to 32767) throws and lands in the redirect
            ' below.
            Short.Parse(strUserID)

        Catch ex As Exception
            'If the code gets here, the user is logged in but not a drasalix user.  
            Response.Redirect("/RenvoVan/Default.aspx")
        End Try

        'Retrieve connection string to connect to DB
        strConnectionString = CStr(Application("strConnStr"))
        strNPA = CStr(Session("NonGeo:NPA"))
        strNXX = CStr(Session("NonGeo:NXX"))
        ' The page that sent the user here sets this key, and it decides which "new form" button
        ' is offered below.
        strRequestSource = CStr(Session("NonGeo_ViewCode:RequestSource"))

        ' Labels are only filled on the first load. On a postback they keep their values through
        ' view state, and only the button handlers run.
        If Not Page.IsPostBack Then
            'The first time thru, set up the page

            lblNPA.Text = strNPA
            lblNXX.Text = strNXX

            'Get the details about the code
            Dim boolExistsNonGeo As Boolean = dbGetNonGeo()
            ' A False result means the code's row has status S, or that the code has no single row.
            ' In that case none of the detail labels were filled, so the details panel is hidden.
            If boolExistsNonGeo Then  'if the code exists in xca_nongeo, set up the page to show the code details
                panelCodeDetails.Visible = True
                lblNonGeoDetails.Visible = False
                lblNonGeoDetails.Text = ""

                'NonGeo exists, now Get Form A
                Dim boolExistsFormA As Boolean = dbGetFormA()
                If boolExistsFormA Then
                    panelFormADetails.Visible = True
                    lblFormADetails.Visible = False
                    lblFormADetails.Text = ""
                Else
                    panelFormADetails.Visible = False
                    lblFormADetails.Visible = True
                    lblFormADetails.Text = "There is no Form A for the code"
                End If

                'NonGeo exists, now Get Form C
                Dim boolExistsFormC As Boolean = dbGetFormC()
                If boolExistsFormC Then
                    panelFormCDetails.Visible = True
                    lblFormCDetails.Visible = False
                    lblFormCDetails.Text = ""
                Else
                    panelFormCDetails.Visible = False
                    lblFormCDetails.Visible = True
                    lblFormCDetails.Text = "There is no Form C for the code"
                End If

            Else 'else, the code is available
                'Setup the page to show that the code is available
                panelCodeDetails.Visible = False
                lblNonGeoDetails.Visible = True
                lblNonGeoDetails.Text = "Code is Available (status S)"

                panelFormADetails.Visible = False
                lblFormADetails.Visible = False
                lblFormADetails.Text = ""

                panelFormCDetails.Visible = False
                lblFormCDetails.Visible = False
                lblFormCDetails.Text = ""

            End If

            ' A new-form button is offered only when the user came from that form's fill page; any
            ' other source hides both buttons.
            If strRequestSource = "NonGeo_FormA_FillForm" Then
                btnNewFormA.Visible = True
                btnNewFormC.Visible = False
            ElseIf strRequestSource = "NonGeo_FormC_FillForm" Then
                btnNewFormA.Visible = False
                btnNewFormC.Visible = True
            Else
                btnNewFormA.Visible = False
                btnNewFormC.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' "Throw ex" rethrows the same exception. The stack trace seen by Application_Error then
    ''' starts at this method, not at the failing query.
    ''' </summary>
    Sub DisplayError(ByVal ex As Exception)
        'Generic sub to handle errors.  Just re-throw the error to be handled by Application_Error in Global.asax

        Throw ex

    End Sub
    Private Function dbGetNonGeo() As Boolean

        'Create a dataadapter to get a datatable to store the results of the query
        Dim dataAdapNonGeo As SqlDataAdapter
        'Create sql connection
        Dim sqlConnNonGeo As SqlConnection
        'Create sql statement
        Dim strSQLNonGeo As String
        'Create sql command
        Dim sqlCommNonGeo As SqlCommand
        'Create a data table to hold the results of the query
        Dim datatableNonGeo As DataTable = New DataTable

        sqlConnNonGeo = New SqlClient.SqlConnection

        'Set the connection's connectionstring property to the connection string retrieved from application state
        sqlConnNonGeo.ConnectionString = strConnectionString

        'Set the adapter
        dataAdapNonGeo = New SqlDataAdapter


        'get non geo details
        strSQLNonGeo = "SELECT"
        ' ISNULL turns nullable columns into the literal text 'NULL', so CStr below does not meet
        ' DBNull. Columns not wrapped this way must hold a value, or CStr throws.
        strSQLNonGeo &= " Tix, xca_NonGeo.EntityID, ISNULL(xca_NonGeo.OCN,'NULL') AS OCN, Status, ISNULL(PublicRemarks,'NULL') AS PublicRemarks, ISNULL(CNARemarks,'NULL') AS CNARemarks, AddToBIRRDSRqrd, UpdateBIRRDSRqrd, DBUpdateStamp,"
        strSQLNonGeo &= " RTRIM(ISNULL(xca_Entity_OCN_Web.Company,'NULL')) AS Company, RTRIM(ISNULL(xca_Entity.EntityName,'NULL')) AS EntityName, RTRIM(ISNULL(xca_Status_codes.COStatusDescription,'NULL')) AS COStatusDescription"
        strSQLNonGeo &= " FROM xca_NonGeo"
        ' The LEFT OUTER JOINs keep the code's row even when no OCN, entity or status description
        ' matches. The ISNULL wrappers then show 'NULL' in the parentheses.
        strSQLNonGeo &= " LEFT OUTER JOIN xca_Entity_OCN_Web on xca_Entity_OCN_Web.OCN=xca_NonGeo.OCN"
        strSQLNonGeo &= " LEFT OUTER JOIN xca_entity on xca_entity.entityid=xca_NonGeo.entityid"
        strSQLNonGeo &= " LEFT OUTER JOIN xca_status_codes on xca_status_codes.COStatus=xca_NonGeo.Status"
        strSQLNonGeo &= " WHERE NPA=@NPA AND NXX=@NXX"

        sqlCommNonGeo = New SqlClient.SqlCommand(strSQLNonGeo, sqlConnNonGeo) 'create sql command and telling it what sql connection to use
        ' If() swaps Nothing for an empty string. A parameter given Nothing is left unsupplied and
        ' the query fails, while an empty string just matches no row.
        sqlCommNonGeo.Parameters.AddWithValue("@NPA", If(strNPA, ""))
        sqlCommNonGeo.Parameters.AddWithValue("@NXX", If(strNXX, ""))
        dataAdapNonGeo.SelectCommand = sqlCommNonGeo

        Try
            ' Open the connection and fill the DataAdapter.
            dataAdapNonGeo.Fill(datatableNonGeo)

            ' Only a single matching row is shown.
            If datatableNonGeo.Rows.Count = 1 Then
                'At this point, the code exists.  If the code is available, we should return false

                'Assign the first row in datatable to a datarow
                Dim datarowNonGeo As DataRow = datatableNonGeo.Rows(0)

                ' This returns before any label is filled, so an available code shows no stale
                ' details.
                If CStr(datarowNonGeo.Item("Status")) = "S" Then
                    'The Code is Available (Status S)
                    Return False
                End If

                lblTix.Text = CStr(datarowNonGeo.Item("Tix"))
                lblEntityID.Text = CStr(datarowNonGeo.Item("EntityID")) & "  (" & CStr(datarowNonGeo.Item("EntityName")) & ")"
                lblOCN.Text = CStr(datarowNonGeo.Item("OCN")) & "  (" & CStr(datarowNonGeo.Item("Company")) & ")"
                lblStatus.Text = CStr(datarowNonGeo.Item("Status")) & "  (" & CStr(datarowNonGeo.Item("COStatusDescription")) & ")"
                lblPublicRemarks.Text = CStr(datarowNonGeo.Item("PublicRemarks"))
                lblCNARemarks.Text = CStr(datarowNonGeo.Item("CNARemarks"))
                lblAddToBIRRDS.Text = CStr(datarowNonGeo.Item("AddToBIRRDSRqrd"))
                lblUpdateBIRRDS.Text = CStr(datarowNonGeo.Item("UpdateBIRRDSRqrd"))
                lblDBUpdateStamp.Text = formatBestDateForScreen(CDate(datarowNonGeo.Item("DBUpdateStamp")), True)

                Return True

            Else
                Return False 'code is available (not in xca_Nongeo)
            End If

        Catch ex As Exception
            ' DisplayError always throws, so the Return below only gives this path a value.
            DisplayError(ex)
            Return False
        End Try

    End Function

    Private Function dbGetFormA() As Boolean

        'Create a dataadapter to get a datatable to store the results of the query
        Dim dataAdapFormA As SqlDataAdapter
        'Create sql connection
        Dim sqlConnFormA As SqlConnection
        'Create sql statement
        Dim strSQLFormA As String
        'Create sql command
        Dim sqlCommFormA As SqlCommand
        'Create a data table to hold the results of the query
        Dim datatableFormA As DataTable = New DataTable

        ' Form A is matched to the Tix currently held in xca_NonGeo. When the code has no single
        ' row there, this is 0, and only a Form A stored with Tix 0 could match.
        Dim TixCurrent As Integer
        TixCurrent = dbGetCurrentTix(strNPA, strNXX)

        sqlConnFormA = New SqlClient.SqlConnection

        'Set the connection's connectionstring property to the connection string retrieved from application state
        sqlConnFormA.ConnectionString = strConnectionString

        'Set the adapter
        dataAdapFormA = New SqlDataAdapter


        'get form A details
        strSQLFormA = "SELECT"
        strSQLFormA &= " Tix, ISNULL(xca_NonGeo_FormA.OCN,'NULL') AS OCN, xca_User.UserID, RTRIM(xca_User.UserLogon) as UserLogon, xca_NonGeo_FormA.EntityID,"
        strSQLFormA &= " RTRIM(ISNULL(xca_Entity_OCN_Web.Company,'NULL')) AS Company, RTRIM(ISNULL(xca_Entity.EntityName,'NULL')) AS EntityName,"
        strSQLFormA &= " RequestStatus, ApplicationDate, DateOfReceipt, EffectiveDate, LastCorrespondenceDate, ProcessedDate,"
        strSQLFormA &= " NameOfService, AuthorizedRep, AuthorizedRepTitle, TypeOfRequest, DBUpdateStamp"
        strSQLFormA &= " FROM xca_NonGeo_FormA"
        strSQLFormA &= " LEFT OUTER JOIN xca_Entity_OCN_Web on xca_Entity_OCN_Web.OCN=xca_NonGeo_FormA.OCN"
        strSQLFormA &= " LEFT OUTER JOIN xca_User on xca_User.UserID=xca_NonGeo_FormA.UserID"
        strSQLFormA &= " LEFT OUTER JOIN xca_entity on xca_entity.entityid=xca_NonGeo_FormA.entityid"
        strSQLFormA &= " WHERE NPA=@NPA AND NXX=@NXX"
        ' TixCurrent is an Integer, so only its digits (and a possible minus sign) are appended to
        ' the SQL text.
        strSQLFormA &= " and Tix="
        strSQLFormA &= TixCurrent.ToString

        sqlCommFormA = New SqlClient.SqlCommand(strSQLFormA, sqlConnFormA) 'create sql command and telling it what sql connection to use
        sqlCommFormA.Parameters.AddWithValue("@NPA", If(strNPA, ""))
        sqlCommFormA.Parameters.AddWithValue("@NXX", If(strNXX, ""))
        dataAdapFormA.SelectCommand = sqlCommFormA

        Try
            ' Open the connection and fill the DataAdapter.
            dataAdapFormA.Fill(datatableFormA)

            If datatableFormA.Rows.Count = 1 Then
                'Assign the first row in datatable to a datarow
                Dim datarowFormA As DataRow = datatableFormA.Rows(0)

                lblFormATix.Text = CStr(datarowFormA.Item("Tix"))
                lblFormATypeOfRequest.Text = CStr(datarowFormA.Item("TypeOfRequest"))
                lblFormAAuthorizedRepName.Text = CStr(datarowFormA.Item("AuthorizedRep"))
                lblFormAAuthorizedRepTitle.Text = CStr(datarowFormA.Item("AuthorizedRepTitle"))

                lblFormAOCN.Text = CStr(datarowFormA.Item("OCN")) & "  (" & CStr(datarowFormA.Item("Company")) & ")"
                lblFormAUserID.Text = CStr(datarowFormA.Item("UserID")) & "  (" & CStr(datarowFormA.Item("UserLogon")) & ")"
                lblFormAEntityID.Text = CStr(datarowFormA.Item("EntityID")) & "  (" & CStr(datarowFormA.Item("EntityName")) & ")"

                lblFormAStatus.Text = CStr(datarowFormA.Item("RequestStatus"))
                ' CDate throws on DBNull, so every date column read here must hold a value for
                ' Form A to display.
                lblFormAApplicationDate.Text = formatBestDateForScreen(CDate(datarowFormA.Item("ApplicationDate")))
                lblFormADateOfReceipt.Text = formatBestDateForScreen(CDate(datarowFormA.Item("DateOfReceipt")))
                lblFormAEffectiveDate.Text = formatBestDateForScreen(CDate(datarowFormA.Item("EffectiveDate")))
                lblFormALastCorrespondenceDate.Text = formatBestDateForScreen(CDate(datarowFormA.Item("LastCorrespondenceDate")))
                lblFormAProcessedDate.Text = formatBestDateForScreen(CDate(datarowFormA.Item("ProcessedDate")), True)

                lblFormADBUpdateStamp.Text = formatBestDateForScreen(CDate(datarowFormA.Item("DBUpdateStamp")), True)

                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            DisplayError(ex)
            Return False
        End Try

    End Function

    Private Function dbGetFormC() As Boolean

        'Create a dataadapter to get a datatable to store the results of the query
        Dim dataAdapFormC As SqlDataAdapter
        'Create sql connection
        Dim sqlConnFormC As SqlConnection
        'Create sql statement
        Dim strSQLFormC As String
        'Create sql command
        Dim sqlCommFormC As SqlCommand
        'Create a data table to hold the results of the query
        Dim datatableFormC As DataTable = New DataTable

        sqlConnFormC = New SqlClient.SqlConnection

        'Set the connection's connectionstring property to the connection string retrieved from application state
        sqlConnFormC.ConnectionString = strConnectionString

        'Set the adapter
        dataAdapFormC = New SqlDataAdapter


        'get form C details
        strSQLFormC = "SELECT"
        ' Unlike Form A, this query has no Tix filter. If a code has more than one Form C row, the
        ' count check below shows none of them.
        strSQLFormC &= " Tix, xca_User.UserID, xca_User.UserLogon, xca_NonGeo_FormC.EntityID,"
        strSQLFormC &= " RTRIM(ISNULL(xca_Entity.EntityName,'NULL')) AS EntityName,"
        strSQLFormC &= " InServiceDate, FormCDate,"
        strSQLFormC &= " AuthorizedRep, AuthorizedRepTitle, DBUpdateStamp"
        strSQLFormC &= " FROM xca_NonGeo_FormC"
        strSQLFormC &= " LEFT OUTER JOIN xca_User on xca_User.UserID=xca_NonGeo_FormC.UserID"
        strSQLFormC &= " LEFT OUTER JOIN xca_entity on xca_entity.entityid=xca_NonGeo_FormC.entityid"
        strSQLFormC &= " WHERE NPA=@NPA AND NXX=@NXX"

        sqlCommFormC = New SqlClient.SqlCommand(strSQLFormC, sqlConnFormC) 'create sql command and telling it what sql connection to use
        sqlCommFormC.Parameters.AddWithValue("@NPA", If(strNPA, ""))
        sqlCommFormC.Parameters.AddWithValue("@NXX", If(strNXX, ""))
        dataAdapFormC.SelectCommand = sqlCommFormC

        Try
            ' Open the connection and fill the DataAdapter.
            dataAdapFormC.Fill(datatableFormC)

            If datatableFormC.Rows.Count = 1 Then
                'Assign the first row in datatable to a datarow
                Dim datarowFormC As DataRow = datatableFormC.Rows(0)

                lblFormCTix.Text = CStr(datarowFormC.Item("Tix"))
                lblFormCUserID.Text = CStr(datarowFormC.Item("UserID")) & "  (" & CStr(datarowFormC.Item("UserLogon")) & ")"
                lblFormCEntityID.Text = CStr(datarowFormC.Item("EntityID")) & "  (" & CStr(datarowFormC.Item("EntityName")) & ")"
                ' CDate throws on DBNull, so InServiceDate, FormCDate and DBUpdateStamp must hold
                ' a value for Form C to display.
                lblFormCInServiceDate.Text = formatBestDateForScreen(CDate(datarowFormC.Item("InServiceDate")))
                lblFormCAuthorizedRepName.Text = CStr(datarowFormC.Item("AuthorizedRep"))
                lblFormCAuthorizedRepTitle.Text = CStr(datarowFormC.Item("AuthorizedRepTitle"))
                lblFormCDate.Text = formatBestDateForScreen(CDate(datarowFormC.Item("FormCDate")))
                lblFormCDBUpdateStamp.Text = formatBestDateForScreen(CDate(datarowFormC.Item("DBUpdateStamp")), True)

                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            DisplayError(ex)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' The session keys are cleared before leaving so that a later visit to this page does not
    ''' reuse this code or request source.
    ''' </summary>
    Protected Sub btnMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenu.Click

        'Get rid of the NPA and NXX retrieved from Session
        Session("NonGeo:NPA") = Nothing
        Session("NonGeo:NXX") = Nothing
        Session("NonGeo_ViewCode:RequestSource") = Nothing

        ' This target is an .asp page under /xcalogon, outside the /RenvoVan pages used by the
        ' other buttons.
        Response.Redirect("/xcalogon/NonGeo_Menu.asp")

    End Sub
    Protected Sub btnViewAnother_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewAnother.Click

        'Get rid of the NPA and NXX retrieved from Session
        Session("NonGeo:NPA") = Nothing
        Session("NonGeo:NXX") = Nothing
        Session("NonGeo_ViewCode:RequestSource") = Nothing
        Response.Redirect("/RenvoVan/NonGeo_RqstViewCode.aspx")

    End Sub
    Protected Sub btnNewFormA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewFormA.Click

        Session("NonGeo:NPA") = Nothing
        Session("NonGeo:NXX") = Nothing
        Session("NonGeo_ViewCode:RequestSource") = Nothing
        Response.Redirect("/RenvoVan/NonGeo_FormA_FillForm.aspx")

    End Sub
    Protected Sub btnNewFormC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewFormC.Click

        Session("NonGeo:NPA") = Nothing
        Session("NonGeo:NXX") = Nothing
        Session("NonGeo_ViewCode:RequestSource") = Nothing
        Response.Redirect("/RenvoVan/NonGeo_FormC_FillForm.aspx")

    End Sub

    ''' <summary>
    ''' These parameters hide the page fields of the same name, so the caller's values are used, not
    ''' strNPA and strNXX as held by the page.
    ''' </summary>
    Private Function dbGetCurrentTix(ByVal strNPA As String, ByVal strNXX As String) As Integer

        'Create a dataadapter to get a datatable to store the results of the query
        Dim dataAdap As SqlDataAdapter
        'Create sql connection
        Dim sqlConn As SqlConnection
        'Create sql command
        Dim sqlComm As SqlCommand
        'Create a data table to hold the results of the query
        Dim datatableTix As DataTable = New DataTable

        sqlConn = New SqlClient.SqlConnection

        'Set the connection's connectionstring property to the connection string retrieved from application state
        sqlConn.ConnectionString = strConnectionString

        'Build the sql command object
        sqlComm = New SqlClient.SqlCommand("Select Tix from xca_NonGeo where NPA=@NPA AND NXX=@NXX", sqlConn) 'create sql command and telling it what sql connection to use
        sqlComm.Parameters.AddWithValue("@NPA", If(strNPA, ""))
        sqlComm.Parameters.AddWithValue("@NXX", If(strNXX, ""))


        dataAdap = New SqlDataAdapter                 ' Create the DataAdapter.
        dataAdap.SelectCommand = sqlComm

        Try
            ' Open the connection and fill the DataAdapter.
            dataAdap.Fill(datatableTix)

            If datatableTix.Rows.Count = 1 Then
                Return CInt(datatableTix(0).Item("Tix"))
            End If

        Catch ex As Exception
            ' DisplayError throws, so when the query fails, the Return 0 below is not reached.
            DisplayError(ex)
        End Try

        ' This is reached when the query returns zero rows or more than one.
        Return 0

    End Function

    Public Function formatBestDateForScreen(ByVal datetimeInput As DateTime) As String
        ' Dates default to no time part; only update and processed stamps pass True.
        Return formatBestDateForScreen(datetimeInput, False)

    End Function

    ''' <summary>
    ''' This gives yyyy-MM-dd, or adds 24-hour HH:mm:ss when boolTimeAlso is True. In a custom
    ''' format string the ':' is the current culture's time separator.
    ''' </summary>
    Public Function formatBestDateForScreen(ByVal datetimeInput As DateTime, ByVal boolTimeAlso As Boolean) As String
        If Not IsDBNull(datetimeInput) Then
            If boolTimeAlso Then
                Return datetimeInput.ToString("yyyy-MM-dd HH:mm:ss")
            Else
                Return datetimeInput.ToString("yyyy-MM-dd")
            End If

        Else
            Return "NULL"
        End If

    End Function


End Class
