' Lets a signed-in user pick an NPA and type an NXX, then sends them to the code view page once
' that pair is found in xca_NonGeo. Page_Load checks the session, fills dtNPAList with NPAs of
' status 'S' and binds it to comboNPA on the first request only. On submit, FormIsValid checks the
' NXX text and then calls CodeExists. Database errors pass through DisplayError, which rethrows
' them.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web

Public Class NonGeo_RqstViewCode
    Inherits System.Web.UI.Page

    Public dtNPAList As DataTable = New DataTable    '<=  Dataview of the NPA List
    Public strConnectionString As String
    Public strUserID As String   '<= User

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '    'Is the user valid
        If Session.SessionID <> CStr(Session("AuthToken")) Then
            Response.Redirect("/RenvoVan/Default.aspx")     ' Navigate back to the login page  '<===================== SECURE  ================================
        End If

        '   Check to ensure UserID is an Int16  
        strUserID = Session("UserID")
        ' A UserID that is missing or outside the 16-bit range, such as "40000", makes Parse throw
        ' and leads to the same redirect.
        Try
            Int16.Parse(strUserID)
        Catch ex As Exception
            Response.Redirect("/RenvoVan/Default.aspx")
        End Try

        '   Get connection string from application object
        strConnectionString = Application("strConnStr")
        ' Runs on every request, postbacks included, so dtNPAList is filled again each time.
        DBGet_NPAs()

        ' Binding only on the first load keeps the user's combo selection from being reset on
        ' postback.
        If Not Page.IsPostBack Then
            Try
                comboNPA.DataSource = dtNPAList
                comboNPA.DataValueField = "NPA"
                comboNPA.DataTextField = "NPA"
                comboNPA.DataBind()
            Catch ex As Exception
                DisplayError(ex)
            End Try

        End If

    End Sub

    Sub DisplayError(ByVal ex As Exception)
        ' Rethrows the exception to the caller
        Throw ex
    End Sub

    Public Function DBGet_NPAs() As Integer
        '***********************************************************************************
        'Retrieves the list of NPAs from the database and puts them in dtNPAList dataView
        '***********************************************************************************

        DBGet_NPAs = 0
        Dim con As New SqlConnection
        con.ConnectionString = strConnectionString
        Dim adp As New SqlDataAdapter
        Dim cmd As New SqlCommand("select distinct NPA from xca_NonGeo where status='S' order by NPA", con)
        adp.SelectCommand = cmd

        Try
            ' Fill opens and closes the connection itself and adds one row per distinct NPA, in
            ' ascending order.
            adp.Fill(dtNPAList)
            DBGet_NPAs = 0
        Catch ex As Exception
            DBGet_NPAs = 1
            DisplayError(ex)
        End Try
    End Function


    Protected Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Response.Redirect("/xcalogon/NonGeo_Menu.asp")
    End Sub

    Protected Sub btnSubmit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        If FormIsValid() Then
            ' The selection reaches NonGeo_ViewCode.aspx only through these session keys, because
            ' the redirect URL carries no query string.
            Session("NonGeo_ViewCode:RequestSource") = "NonGeo_RqstViewCode"
            Session("NonGeo:NPA") = comboNPA.SelectedValue.ToString
            Session("NonGeo:NXX") = txtNXX.Text
            Response.Redirect("/RenvoVan/NonGeo_ViewCode.aspx")
        End If

    End Sub

    Private Function FormIsValid() As Boolean
        Dim strErrMsg As String = ""
        Dim boolError As Boolean = False
        Dim strErrorPrefix As String = " <br> "

        lblNotifications.Visible = False
        lblNotifications.Text = ""

        ' The checks form an ElseIf chain, so at most one message is added. For example, "045"
        ' passes the format checks and goes on to the database lookup, while "45" fails the
        ' 3-digit check.
        If txtNXX.Text = "" Then
            boolError = True
            strErrMsg = strErrMsg & strErrorPrefix & "NXX is required"
        Else
            Dim intTempNXX As Integer
            If Not Integer.TryParse(txtNXX.Text, intTempNXX) Then
                boolError = True
                strErrMsg = strErrMsg & strErrorPrefix & "The NXX should be an integer"
            ElseIf txtNXX.Text.Length <> 3 Then
                boolError = True
                strErrMsg = strErrMsg & strErrorPrefix & "The NXX should be 3 digits"
            ElseIf Not CodeExists(comboNPA.SelectedValue.ToString, txtNXX.Text) Then
                boolError = True
                strErrMsg = strErrMsg & strErrorPrefix & "Non-Geographic Code " & comboNPA.SelectedValue.ToString & "-" & txtNXX.Text & " does not exist in the database"
            End If
        End If

        If boolError Then
            lblNotifications.Visible = True
            lblNotifications.Text = "ERRORS:<br>" & strErrMsg
            Return False
        Else
            Return True
        End If
    End Function

    Private Function CodeExists(ByVal strNPA As String, ByVal strNXX As String) As Boolean
        Dim tblNGCode As New DataTable

        Dim con As New SqlConnection
        con.ConnectionString = strConnectionString
        Dim adp As New SqlDataAdapter
        Dim cmd As New SqlCommand("Select * from xca_NonGeo Where NPA=@NPA and NXX=@NXX", con)
        cmd.Parameters.AddWithValue("@NPA", strNPA)
        cmd.Parameters.AddWithValue("@NXX", strNXX)

        adp.SelectCommand = cmd

        Try
            adp.Fill(tblNGCode)
            ' The pair counts as existing only when exactly one row matches; zero rows or
            ' duplicate rows give False.
            If tblNGCode.Rows.Count = 1 Then
                Return True
            End If
        Catch ex As Exception
            DisplayError(ex)
        End Try

        Return False
    End Function
End Class
